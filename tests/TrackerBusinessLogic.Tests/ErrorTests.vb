Imports Microsoft.VisualStudio.TestTools.UnitTesting
Imports Microsoft.Web.Services.Security
Imports Tracker.BusinessLogic

<TestClass()> Public Class ErrorTests
    <TestMethod()> Public Sub MissingAppConfigIsReported()
        ' With AppConfig.dat gone from Setup.Dir, the first business call throws
        ' ApplicationException with exactly this message.
        IO.File.Delete(IO.Path.Combine(Setup.Dir, "AppConfig.dat"))
        Dim e As ApplicationException = Assert.ThrowsException(Of ApplicationException)(Function() New Users().GetUsers())
        Assert.AreEqual("AppConfig.Dat File Does Not Exist", e.Message)
    End Sub

    <TestMethod()> Public Sub ServiceAnswersHashedTokensOnly()
        Dim p As New TrackerWS.DataServ1Wse
        p.Url = Setup.WSUrl
        ' A call without any token returns Nothing instead of a fault.
        Assert.IsNull(p.GetUsers(), "no token: no data")
        ' A token with a plain-text password is refused with a SOAP fault.
        p.RequestSoapContext.Security.Tokens.Add(New UsernameToken("trackeradmin@tracker.example", "trackeradmin", PasswordOption.SendPlainText))
        Dim fault As Web.Services.Protocols.SoapException = Assert.ThrowsException(Of Web.Services.Protocols.SoapException)(Function() p.GetUsers())
        StringAssert.Contains(fault.Message, "Password must be hashed")
        ' A bare POST without a SOAP envelope fails with an HTTP error, and the response body
        ' names the non-SOAP message.
        Dim post As Net.WebException = Assert.ThrowsException(Of Net.WebException)(Function() New Net.WebClient().UploadString(Setup.WSUrl & "/GetUsers", ""))
        StringAssert.Contains(New IO.StreamReader(post.Response.GetResponseStream()).ReadToEnd(), "Non-SOAP Message")
        ' Setup.Proxy sends the hashed token, which does get data.
        Assert.IsTrue(Setup.Proxy().GetUsers().Length > 0, "hashed token: data")
    End Sub
End Class
