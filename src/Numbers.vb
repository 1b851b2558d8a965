Namespace Global.DalleVex.Security.Validation

    Public Class Numbers

        Private Shared ReadOnly WagiNIP() As Integer = {6, 5, 7, 2, 3, 4, 5, 6, 7}

        ' Returns the NIP as its bare ten digits, dashes and spaces removed, or throws
        ' NumberValidationException when it is empty, malformed or its check digit is wrong.
        Public Shared Function CheckNIP(ByVal nip As String) As String
            Dim cyfry As String = String.Empty
            If nip IsNot Nothing Then cyfry = nip.Replace("-", String.Empty).Replace(" ", String.Empty)

            If cyfry.Length = 0 Then
                Throw New NumberValidationException("Podaj numer NIP.")
            End If
            If cyfry.Length <> 10 Then
                Throw New NumberValidationException("Numer NIP musi mieć 10 cyfr.")
            End If
            For Each c As Char In cyfry
                If c < "0"c OrElse c > "9"c Then
                    Throw New NumberValidationException("Numer NIP może zawierać tylko cyfry.")
                End If
            Next

            Dim suma As Integer = 0
            For i As Integer = 0 To 8
                suma += WagiNIP(i) * (AscW(cyfry.Chars(i)) - AscW("0"c))
            Next
            ' A remainder of 10 never equals a digit, so such a number is always rejected.
            If suma Mod 11 <> AscW(cyfry.Chars(9)) - AscW("0"c) Then
                Throw New NumberValidationException("Nieprawidłowa cyfra kontrolna numeru NIP.")
            End If

            Return cyfry
        End Function

        ' Tax offices keyed by the three-digit prefix of the NIP numbers they issued.
        Public ReadOnly Property UrzedySkarbowe() As Hashtable
            Get
                Dim h As New Hashtable
                h.Add(525, "Urząd Skarbowy Warszawa-Śródmieście")
                h.Add(583, "Pierwszy Urząd Skarbowy w Gdańsku")
                h.Add(554, "Pierwszy Urząd Skarbowy w Bydgoszczy")
                h.Add(879, "Pierwszy Urząd Skarbowy w Toruniu")
                h.Add(712, "Pierwszy Urząd Skarbowy w Lublinie")
                h.Add(542, "Pierwszy Urząd Skarbowy w Białymstoku")
                h.Add(657, "Pierwszy Urząd Skarbowy w Kielcach")
                h.Add(851, "Pierwszy Urząd Skarbowy w Szczecinie")
                h.Add(634, "Pierwszy Urząd Skarbowy w Katowicach")
                h.Add(813, "Pierwszy Urząd Skarbowy w Rzeszowie")
                h.Add(754, "Pierwszy Urząd Skarbowy w Opolu")
                h.Add(739, "Urząd Skarbowy w Olsztynie")
                h.Add(599, "Urząd Skarbowy w Gorzowie Wielkopolskim")
                h.Add(929, "Urząd Skarbowy w Zielonej Górze")
                h.Add(774, "Urząd Skarbowy w Płocku")
                h.Add(692, "Urząd Skarbowy w Lubinie")
                h.Add(873, "Urząd Skarbowy w Tarnowie")
                h.Add(734, "Urząd Skarbowy w Nowym Sączu")
                Return h
            End Get
        End Property

        ' Names the office that issued the NIP, judged by its first three digits.
        Public Function UrzadSkarbowyByNIP(ByVal nip As String) As String
            Dim h As Hashtable = UrzedySkarbowe
            Dim prefiks As Integer = CInt(nip.Substring(0, 3))
            If h.ContainsKey(prefiks) Then Return h.Item(prefiks)
            Return "Nieznany urząd skarbowy"
        End Function

    End Class

End Namespace
