Namespace Global.Fennoren.Web.Help
    ''' <summary>
    ''' Number-to-words helper and database connection helper; the two arrays hold the words for the
    ''' numbers below one hundred.
    ''' </summary>
    Public Class Helper
        ''' <summary>
        ''' Index 0 is empty so that a zero remainder adds no word: 90 gives Tens(9) &amp; " " &amp;
        ''' Units(0), which is "Ninety ", and Trim then drops the space.
        ''' </summary>
        Private Shared ReadOnly Units() As String = {"", "One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten",
            "Eleven", "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}
        Private Shared ReadOnly Tens() As String = {"", "", "Twenty", "Thirty", "Forty", "Fifty", "Sixty", "Seventy", "Eighty", "Ninety"}

        ''' <summary>
        ''' A new, closed connection to the program's database, from the ConnectionString setting.
        ''' </summary>
        Public Shared Function GetConnection() As Data.Common.DbConnection
            ' Each call builds a separate connection; the caller opens and disposes it, as Execute
            ' in the tests does.
            Return New Npgsql.NpgsqlConnection(Global.Fennoren.InternalSales.Transaction.My.Settings.ConnectionString)
        End Function

        ''' <summary>
        ''' The amount in words with Indian grouping, for example 760.50 gives
        ''' "Rupees Seven Hundred Sixty and Paise Fifty Only".
        ''' </summary>
        Public Shared Function AmountInWords(ByVal Amount As Decimal) As String
            ' Only two decimals count: 19.05 gives 1905 Mod 100 = 5, so "Paise Five"; Math.Round
            ' on a Decimal rounds a half to the even neighbour.
            Dim paise As Long = Math.Round(Amount * 100) Mod 100
            ' InWords(0) yields "" through Units(0), so a zero rupee part is spelled out here
            ' instead.
            Dim words As String = "Rupees " & If(Math.Truncate(Amount) = 0, "Zero", InWords(Math.Truncate(Amount)))
            If paise <> 0 Then words &= " and Paise " & InWords(paise)
            Return words & " Only"
        End Function

        Private Shared Function InWords(ByVal n As Long) As String
            Dim words As String
            If n >= 10000000 Then
                ' Each branch splits off the highest group and recurses on both parts: 120304001
                ' gives InWords(12) & " Crore " & InWords(304001), which goes on to Three Lakh,
                ' Four Thousand and One.
                words = InWords(n \ 10000000) & " Crore " & InWords(n Mod 10000000)
            ElseIf n >= 100000 Then
                words = InWords(n \ 100000) & " Lakh " & InWords(n Mod 100000)
            ElseIf n >= 1000 Then
                words = InWords(n \ 1000) & " Thousand " & InWords(n Mod 1000)
            ElseIf n >= 100 Then
                words = InWords(n \ 100) & " Hundred " & InWords(n Mod 100)
            ElseIf n >= 20 Then
                words = Tens(n \ 10) & " " & Units(n Mod 10)
            Else
                words = Units(n)
            End If
            ' Removes the space left when a remainder is zero, as in the 25000 of 125000, which
            ' gives "Twenty Five Thousand ".
            Return words.Trim()
        End Function
    End Class
End Namespace
