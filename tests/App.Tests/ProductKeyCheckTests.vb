''' <summary>
''' Starts the local CompanyService, signs in for a token with content, and expects the product key
''' lookup to find no company.
''' </summary>
Public Class ProductKeyCheckTests

    <Fact>
    Public Sub TheServiceSignsInAndRefusesTheProductKey()
        Dim listener = CompanyService.Start("http://localhost:8731/")
        Try
            Assert.False(String.IsNullOrEmpty(JalrezaToken.Content))
            Assert.Null(JalrezaSoapClient.GetCompanyByECode(JalrezaToken, "ABCD-1234-EFGH"))
        Finally
            listener.Stop()
        End Try
    End Sub

End Class
