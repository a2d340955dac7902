' The texts the program reads from MDCP.xml through Module1.GetText.
Public Class TextsTests

    <Fact>
    Public Sub GetTextGivesTheTextOfTheLanguageAndItsSecondItem()
        DefaultLanguage = "ENGLISH"
        LoadXML()
        Assert.Equal("&Yes", GetText(190))
        Assert.Equal("Full screen", GetText(1))
        Assert.Equal("Go on to the next step.", GetText(1, 1))
        DefaultLanguage = "FRANÇAIS"
        Assert.Equal("&Oui", GetText(190))
    End Sub
End Class
