Imports Fennoren.Web.Help

''' <summary>
''' Each case reaches a different branch of InWords, and the amounts sit on group edges, such as
''' 9999999 just below a crore and 10000000 at it.
''' </summary>
Public Class AmountInWordsTests
    <Fact>
    Public Sub SaysRupeesAndPaiseInIndianGrouping()
        Assert.Equal("Rupees Seven Hundred Sixty and Paise Fifty Only", Helper.AmountInWords(760.5D))
        Assert.Equal("Rupees Nineteen and Paise Five Only", Helper.AmountInWords(19.05D))
        Assert.Equal("Rupees Ninety Only", Helper.AmountInWords(90D))
        Assert.Equal("Rupees One Lakh Twenty Five Thousand Only", Helper.AmountInWords(125000D))
        Assert.Equal("Rupees Ninety Nine Lakh Ninety Nine Thousand Nine Hundred Ninety Nine Only", Helper.AmountInWords(9999999D))
        Assert.Equal("Rupees One Crore Only", Helper.AmountInWords(10000000D))
        Assert.Equal("Rupees Twelve Crore Three Lakh Four Thousand One Only", Helper.AmountInWords(120304001D))
        ' An amount below one rupee takes the Zero wording before the paise.
        Assert.Equal("Rupees Zero and Paise Seventy Five Only", Helper.AmountInWords(0.75D))
    End Sub
End Class
