''' <summary>
''' Generates random ten-digit NIP strings and checks typed ones, relying on the Numbers class for
''' validation and tax office lookup. On load the combo box gets a first "Dowolny" entry, then one
''' "code - name" entry per key of the office table. Generation reads the first three characters of
''' the selected entry as a prefix. Both generation and checking treat CheckNIP as either returning
''' the number or throwing. LockControls flips enabled state, so calls must come in pairs.
''' </summary>
Public Class frmMain

    Public Sub New()
        MyBase.New()

        System.Windows.Forms.Application.EnableVisualStyles()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Num As New DalleVex.Security.Validation.Numbers

    <System.STAThread()> _
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New frmMain)
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboUS.Items.Clear()
        cboUS.Items.Add("Dowolny")
        cboUS.SelectedIndex = 0
        Dim h As Hashtable = Num.UrzedySkarbowe
        For Each numUrzad As Integer In h.Keys
            cboUS.Items.Add(numUrzad.ToString & " - " & h.Item(numUrzad))
        Next
    End Sub

    Private Sub butGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butGenerate.Click
        LockControls()

        lstNIP.Items.Clear()

        stbMain.Text = "Generowanie numerów Nip..."

        Dim rand As New Random

        Do While lstNIP.Items.Count < numCount.Value
            Dim nip As String = String.Empty

            If Not (cboUS.SelectedIndex = 0) Then
                ' Taken from a "code - name" entry, e.g. "123 - X" gives "123", and seven random
                ' digits then complete it.
                nip = cboUS.SelectedItem.Substring(0, 3)
            End If

            Do While nip.Length < 10
                ' Next(1, 10) yields 1 to 9, so padded digits are never zero.
                nip &= rand.Next(1, 10).ToString
            Loop

            Try
                ' A candidate is kept only if CheckNIP returns it unchanged; a rejected one throws
                ' and the loop simply tries again.
                If DalleVex.Security.Validation.Numbers.CheckNIP(nip) = nip Then
                    If Not lstNIP.Items.Contains(nip) Then
                        lstNIP.Items.Add(nip)
                        stbMain.Text = "Generowanie numerów NIP (" & lstNIP.Items.Count.ToString & "/" & numCount.Value.ToString & ")"
                    End If
                End If
            Catch ex As Exception
                ' Validation failures are expected and retried; any other exception ends
                ' generation.
                If Not (TypeOf ex Is DalleVex.Security.Validation.NumberValidationException) Then
                    MessageBox.Show(String.Format("Wystąpił błąd podczas generowania numerów NIP: {0}", ex.Message), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Do
                End If
            End Try

        Loop
        ' This second toggle re-enables the controls disabled at the start.
        LockControls()

        stbMain.Text = "Gotowy"
    End Sub

    Private Sub lstNIP_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstNIP.DoubleClick
        If lstNIP.SelectedItem Is Nothing Then Exit Sub
        Dim txt As String = lstNIP.SelectedItem
        Clipboard.SetDataObject(txt)
        stbMain.Text = "Skopiowano do schowka: " & txt
    End Sub

    Private Sub LockControls()
        For Each ctl As Control In Me.Controls
            If TypeOf ctl Is Button OrElse TypeOf ctl Is GroupBox Then
                ctl.Enabled = Not ctl.Enabled
            End If
        Next
    End Sub

    Private Sub btnCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheck.Click
        Try
            Dim strNIP As String = DalleVex.Security.Validation.Numbers.CheckNIP(txtNIP.Text)
            lblNIP.Text = strNIP & " jest poprawny!"
            ' The lookup uses the string CheckNIP returned rather than the raw text box value.
            lblNIP.Text += vbCrLf & Num.UrzadSkarbowyByNIP(strNIP)
        Catch ex As Exception
            lblNIP.Text = ex.Message()
        End Try
    End Sub
End Class
