''' <summary>
''' The jobs of the messaging client against the stand-in back end. Its address comes from
''' app.config.
''' </summary>
Public Class MIREVOCloudTests
    
    ''' <summary>
    ''' A plain messaging client is used here, since this test does not record SOAP actions.
    ''' </summary>
    Private ReadOnly client As New MIREVOCloud.MireVoClientLibraryCommunicator_v3()
    
    <Fact>
    Public Sub MessagesExceptionsUploadsAndTimeGoThroughTheMessagingService()
        ' The messaging service shares the host and port with the business-data service but has
        ' its own page.
        Assert.Equal("http://localhost:8089/MireVoClientLibraryCommunicator_v3.asmx", Me.client.Url)
        ' The empty subject comes back as "strSubject=" with nothing after the equals sign.
        Assert.Contains("strType=SMS, strSubType=NONE, strDatetime=20180608 083000, strTo=55550100, strSubject=, strMessage=Hola, intPriority=1, strContactID=C1",
            Me.client.setMessage("key", "user", "pass", "SMS", "NONE", "20180608 083000", "55550100", "", "Hola", 1, "C1", "", "", "", "APP", "PerPersona", "R1"))
        ' This service's setContactException has no activation argument, so the echo goes straight
        ' from intAction to strType.
        Assert.Contains("intAction=1, strType=SMS, strValue=55550100, strReason=opt-out, intForced=0", Me.client.setContactException("key", "user", "pass", 1, "SMS", "55550100", "opt-out", 0))
        Dim bytes() As Byte = {1, 2, 3}
        Assert.Contains("strFileName=a.txt, bBuffer=AQID, lngOffset=0, intOverwrite=1", Me.client.setUploadFileToDB("key", "user", "pass", "a.txt", bytes, 0, 1))
        Dim folder As String = "/docs"
        ' The folder is ByRef, and the echo is written back into it.
        Assert.StartsWith("setUploadFileToPath(", Me.client.setUploadFileToPath("key", "user", "pass", folder, "a.txt", bytes, 0, 1))
        Assert.Contains("strToVirtualFolder=/docs, strFileName=a.txt", folder)
        ' The time check is the same as the other client's: a service-formatted date compared with
        ' the local date.
        Assert.Equal(System.DateTime.Now.ToString("yyyy-MM-dd"), Me.client.getDateTime("yyyy-MM-dd"))
    End Sub
End Class
