' One test a job, each through frmMain as the program runs it, then the rules they rest on.
Public Class JobTests

    ''' <summary>
    ''' Showing the form raises its Load event, which the next test relies on to fill cboUS before
    ''' any assertion.
    ''' </summary>
    Private Shared Function ShownForm() As frmMain
        Dim f As New frmMain
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub LoadListsAnyOfficeThenEachTaxOffice()
        Using f As frmMain = ShownForm()
            Dim h As Hashtable = New Numbers().UrzedySkarbowe
            Assert.Equal("Dowolny", f.cboUS.Items(0))
            Assert.Equal(0, f.cboUS.SelectedIndex)
            ' One extra item for the leading "Dowolny" entry beyond each office in the table.
            Assert.Equal(h.Count + 1, f.cboUS.Items.Count)
            For Each key As Integer In h.Keys
                ' Each office item is its three-digit prefix, " - ", then its name, e.g. "525 -
                ' Urząd Skarbowy Warszawa-Śródmieście".
                Assert.Contains(Of String)(key.ToString & " - " & CStr(h(key)), f.cboUS.Items.Cast(Of String)())
            Next
        End Using
    End Sub

    <Fact>
    Public Sub GenerateFillsUniqueValidNumbersWithTheChosenPrefix()
        Using f As frmMain = ShownForm()
            f.numCount.Value = 10
            f.butGenerate.PerformClick()
            ' With "Dowolny" selected no prefix is imposed, so the ten numbers need only be
            ' distinct and pass CheckNIP unchanged, i.e. bare ten digits.
            Dim any As List(Of String) = f.lstNIP.Items.Cast(Of String)().ToList()
            Assert.Equal(10, any.Distinct().Count())
            Assert.All(any, Sub(nip) Assert.Equal(nip, Numbers.CheckNIP(nip)))

            f.cboUS.SelectedIndex = 1
            f.numCount.Value = 5
            f.butGenerate.PerformClick()
            ' Every key is three digits, so the item's first three characters are the chosen
            ' office's prefix.
            Dim prefix As String = f.cboUS.SelectedItem.ToString().Substring(0, 3)
            ' Five, not fifteen, so generating replaces the earlier list.
            Assert.Equal(5, f.lstNIP.Items.Count)
            Assert.All(f.lstNIP.Items.Cast(Of String)(), Sub(nip) Assert.StartsWith(prefix, nip))
            Assert.True(f.butGenerate.Enabled AndAlso f.GroupBox1.Enabled AndAlso f.grpCheck.Enabled)
            Assert.Equal("Gotowy", f.stbMain.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CheckShowsValidNumberWithItsOfficeOrTheValidationMessage()
        Using f As frmMain = ShownForm()
            f.txtNIP.Text = "525-000-80-28"
            f.btnCheck.PerformClick()
            ' Digits 5,2,5,0,0,0,8,0,2 weighted 6,5,7,2,3,4,5,6,7 sum to 129, and 129 mod 11 is 8,
            ' the last digit.
            Assert.Equal("5250008028 jest poprawny!" & vbCrLf & "Urząd Skarbowy Warszawa-Śródmieście", f.lblNIP.Text)

            f.txtNIP.Text = "5250008029"
            f.btnCheck.PerformClick()
            ' Same weighted sum gives 8, so a last digit of 9 fails.
            Assert.Equal("Nieprawidłowa cyfra kontrolna numeru NIP.", f.lblNIP.Text)

            f.txtNIP.Text = ""
            f.btnCheck.PerformClick()
            Assert.Equal("Podaj numer NIP.", f.lblNIP.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickCopiesTheNumberToTheClipboard()
        Using f As frmMain = ShownForm()
            f.lstNIP.Items.Add("5250008028")
            f.lstNIP.SelectedIndex = 0
            ' OnDoubleClick is protected, so it is called by reflection to raise DoubleClick
            ' without a mouse.
            GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                .Invoke(f.lstNIP, New Object() {EventArgs.Empty})
            Assert.Equal("5250008028", Clipboard.GetText())
            Assert.Equal("Skopiowano do schowka: 5250008028", f.stbMain.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CheckNIPRejectsRemainderTenAndMalformedInput()
        ' The first nine digits 123456789 weigh to 230, which leaves 10 modulo 11.
        For d As Integer = 0 To 9
            Dim nip As String = "123456789" & d.ToString
            Assert.Throws(Of NumberValidationException)(Function() Numbers.CheckNIP(nip))
        Next
        ' Ten characters, so only the digit check rejects it.
        Assert.Throws(Of NumberValidationException)(Function() Numbers.CheckNIP("52500080a8"))
        Assert.Throws(Of NumberValidationException)(Function() Numbers.CheckNIP("525000802"))
    End Sub

    <Fact>
    Public Sub UnknownPrefixNamesNoOffice()
        ' Prefix 123 is not a key in the table.
        Assert.Equal("Nieznany urząd skarbowy", New Numbers().UrzadSkarbowyByNIP("1234567890"))
    End Sub

End Class
