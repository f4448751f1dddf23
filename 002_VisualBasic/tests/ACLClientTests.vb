''' <summary>
''' Each job of the business-data client, called as a caller calls it, against the stand-in back
''' end that build-and-test.sh starts. The client's address comes from app.config.
''' </summary>
Public Class ACLClientTests
    
    ''' <summary>
    ''' The three credentials go first in every call below, and each service echo starts with them
    ''' as strApiKey, strApiUser and strApiPassword, in that order.
    ''' </summary>
    Private Const Key As String = "key"
    Private Const User As String = "user"
    Private Const Pass As String = "pass"
    
    ''' <summary>
    ''' xUnit builds a new test-class instance for each Fact, so every test starts with a fresh
    ''' client, an empty Actions list and the configured Url, even after a test changes the address.
    ''' </summary>
    Private ReadOnly client As New RecordingClient()
    
    ''' <summary>
    ''' The business-data client, keeping the SOAPAction of each request that it sends.
    ''' </summary>
    Private Class RecordingClient
        Inherits ACLClient.MireVoClientLibrary_v3
        
        ''' <summary>
        ''' This list holds one entry per request, in the order sent, with the surrounding quotes
        ''' removed.
        ''' </summary>
        Public ReadOnly Actions As New System.Collections.Generic.List(Of String)()
        
        ''' <summary>
        ''' The protocol calls this overload to fetch each synchronous response, so every blocking
        ''' call in the tests passes through here before it reaches the network.
        ''' </summary>
        Protected Overrides Function GetWebResponse(ByVal request As System.Net.WebRequest) As System.Net.WebResponse
            ' SOAP 1.1 sends SOAPAction as a quoted string, so trimming the quote character leaves
            ' the bare action URI. It is recorded before the base call, so a request that then
            ' fails is still listed.
            Me.Actions.Add(request.Headers("SOAPAction").Trim(""""c))
            Return MyBase.GetWebResponse(request)
        End Function
    End Class
    
    ''' <summary>
    ''' Every call so far went out in the namespace of the client's service binding.
    ''' </summary>
    Private Sub AssertSentInTheServiceNamespace()
        ' The binding attribute is read from the generated base type, not from RecordingClient, so
        ' the expected namespace is the one the proxy declares.
        Dim binding As System.Web.Services.WebServiceBindingAttribute = CType(System.Attribute.GetCustomAttribute(GetType(ACLClient.MireVoClientLibrary_v3), GetType(System.Web.Services.WebServiceBindingAttribute)), System.Web.Services.WebServiceBindingAttribute)
        ' An empty Actions list passes this check, so it only means something after synchronous
        ' calls have been made.
        Assert.All(Me.client.Actions, Sub(action) Assert.StartsWith(binding.Namespace, action))
    End Sub
    
    <Fact>
    Public Sub ContactsAreSavedAndRead()
        ' The service echoes the method name and every argument as name=value, in declaration
        ' order. Integers appear in plain decimal (9, 4, 1990), so a full string comparison also
        ' pins the parameter order.
        Assert.Equal("setContact(strApiKey=key, strApiUser=user, strApiPassword=pass, strContactID=C1, strName=Ana, strEmail=ana@example.com, strPhone=5550100, strAddress=Main St, intBirthdayDay=9, intBirthdayMonth=4, intBirthdayYear=1990, intInactive=0, strCategoryID=CAT, strAppID=APP)",
            Me.client.setContact(Key, User, Pass, "C1", "Ana", "ana@example.com", "5550100", "Main St", 9, 4, 1990, 0, "CAT", "APP"))
        Assert.Contains("strLegalName=Ana SA, strEmail=ana@example.com, strPhoneCod=506", Me.client.setContactAdvanced(Key, User, Pass, "C1", "T1", "EDI", "Ana", "Ana SA", "ana@example.com", "506", "5550100", "506", "5550101", "Main St", 9, 4, 1990, 0, "CAT", "APP"))
        ' The Boolean argument comes back as lowercase true, its XML form, not as VB's True.
        Assert.Contains("strGeo5ID=G5, blnDefault=true", Me.client.setContactAddress(Key, User, Pass, "A1", "C1", "Main St", "2nd floor", "G1", "G2", "G3", "G4", "G5", True))
        Assert.Contains("strFieldPK=F1, strValue=blue", Me.client.setContactCustomFieldValue(Key, User, Pass, "C1", "F1", "blue"))
        ' This ByRef DataSet starts as Nothing and is filled by the call. It holds a table named
        ' after the method, with one row whose columns are the parameter names.
        Dim fieldValues As System.Data.DataSet = Nothing
        Assert.StartsWith("getContactCustomFieldValue(", Me.client.getContactCustomFieldValue(Key, User, Pass, fieldValues, "C1", "F1"))
        ' The row's strPKCustomField column holds F1, the argument sent for that parameter.
        Assert.Equal("F1", fieldValues.Tables("getContactCustomFieldValue").Rows(0)("strPKCustomField"))
        Assert.Contains("intAction=1, intActivation=0, strType=EMAIL, strValue=ana@example.com, strReason=bounced, intForced=1", Me.client.setContactException(Key, User, Pass, 1, 0, "EMAIL", "ana@example.com", "bounced", 1))
        ' The where clause, quotes included, reaches the service unchanged.
        Assert.Contains("strWhere=Name = 'Ana', strOrderBy=Name", Me.client.getGlobalContact(Key, User, Pass, "Name = 'Ana'", "Name"))
        Dim contacts As System.Data.DataSet = Nothing
        Assert.StartsWith("getGlobalContactDS(", Me.client.getGlobalContactDS(Key, User, Pass, contacts, "Name = 'Ana'", "Name"))
        Assert.Equal("Name = 'Ana'", contacts.Tables("getGlobalContactDS").Rows(0)("strWhere"))
    End Sub
    
    <Fact>
    Public Sub QueriesAndServerInformationComeBack()
        ' This value travels both ways: "before" is sent as strResult, and the echo is written
        ' back into the variable.
        Dim result As String = "before"
        Assert.Equal("getQData(strApiKey=key, strApiUser=user, strApiPassword=pass, strResult=before, strQuery=SELECT 1)", Me.client.getQData(Key, User, Pass, result, "SELECT 1"))
        ' After the call, result holds exactly the returned string.
        Assert.Equal("getQData(strApiKey=key, strApiUser=user, strApiPassword=pass, strResult=before, strQuery=SELECT 1)", result)
        ' result now carries the getQData echo, so the getERPData request sends that whole text as
        ' its strResult. The next line therefore finds "strResult=getQData(" inside the new echo.
        Assert.True(Me.client.getERPData(Key, User, Pass, 2, result, 10, "a = 1", "a", "b", "c = 2", 20, 3))
        Assert.Contains("intType=2, strResult=getQData(", result)
        ' The trailing parameters come back last and in order. The closing parenthesis shows that
        ' intPageNumber=3 ends the echo.
        Assert.Contains("strWhereAdc=c = 2, intPageSize=20, intPageNumber=3)", result)
        Assert.True(Me.client.getDocData(Key, User, Pass, 1, result, "R1", "V1", 5, "w", "o", "g", "wa", 10, 1))
        Assert.Contains("strPKReg=R1, strPKVersion=V1", result)
        Assert.StartsWith("getCNXInfo(strApiKey=key", Me.client.getCNXInfo(Key, User, Pass))
        Assert.StartsWith("getCNXData(strApiKey=key", Me.client.getCNXData(Key, User, Pass))
        ' Here the DataSet is the return value, not a ByRef argument, and its table is named after
        ' the method.
        Assert.Equal("user", Me.client.getCNX(Key, User, Pass).Tables("getCNX").Rows(0)("strApiUser"))
        Assert.Equal("pass", Me.client.getCNXbyPK(Key, User, Pass).Tables("getCNXbyPK").Rows(0)("strApiPassword"))
        ' This call takes a base name in place of the API key, so the echo starts with strBase.
        Assert.Equal("getCNXPKbyName(strBase=base1, strApiUser=user, strApiPassword=pass)", Me.client.getCNXPKbyName("base1", User, Pass))
        ' The service formats its current time with the pattern it is given. The test expects the
        ' same text that the local clock gives for that pattern.
        Assert.Equal(System.DateTime.Now.ToString("yyyy-MM-dd"), Me.client.getDateTime("yyyy-MM-dd"))
        ' Every call above was synchronous, so each one was recorded and is checked here.
        Me.AssertSentInTheServiceNamespace()
    End Sub
    
    <Fact>
    Public Sub FilesAreUploadedAndAttached()
        Dim bytes() As Byte = {1, 2, 3}
        ' The three bytes travel as serialized base64 text. The offset and overwrite flag follow
        ' the buffer in the echo.
        Assert.Contains("strFileName=a.txt, bBuffer=AQID, lngOffset=0, intOverwrite=1", Me.client.setUploadFileToDB(Key, User, Pass, "a.txt", bytes, 0, 1))
        Dim folder As String = "/docs"
        ' The folder is ByRef: "/docs" is sent, and the echo replaces the variable's value.
        Assert.Contains("strToVirtualFolder=/docs, strFileName=a.txt", Me.client.setUploadFileToPath(Key, User, Pass, folder, "a.txt", bytes, 3, 0))
        ' The echo that now sits in folder shows the offset of 3 passed to this call.
        Assert.Contains("strToVirtualFolder=/docs, strFileName=a.txt, bBuffer=AQID, lngOffset=3", folder)
        ' lngSize=3 matches the length of the buffer uploaded above. The two flags come back as
        ' lowercase false and true.
        Assert.Contains("strFilename=a.txt, strType=TXT, strContentType=text/plain, lngSize=3, blnZip=false, blnPublic=true", Me.client.setDocFileAttach(Key, User, Pass, "D1", "F1", 1, "a.txt", "TXT", "text/plain", 3, False, True))
    End Sub
    
    <Fact>
    Public Sub LicenceIsRefusedAndLoginIsValidated()
        ' The expected reply is a refusal that names the equipment sent, EQ1.
        Dim licence As String = Me.client.getLicense(Key, User, Pass, "STAG", "EQ1", "Till", "1024x768", "MONTHLY", False, "Main St", "9.9,-84.1")
        Assert.Contains("refused", licence)
        Assert.Contains("EQ1", licence)
        ' All three are ByRef. hasLicence goes out as True and equipment as EQ1, so the assertions
        ' below show the service overwrote them.
        Dim result As String = "before", hasLicence As Boolean = True, equipment As String = "EQ1"
        Assert.True(Me.client.getUserAccess(Key, User, Pass, result, "U1", "A1", "P1", hasLicence, equipment))
        Assert.Contains("strUserPK=U1, strAccPK=A1, strAppPK=P1, blnLicense=true, strEquipmentPK=EQ1", result)
        ' The licence flag comes back False even though True was sent.
        Assert.False(hasLicence)
        ' The service puts its full echo into the equipment argument as well as into result.
        Assert.Equal(result, equipment)
        Assert.Contains("strAppTokenID=TOKEN, strOSType=ANDROID, strAppID=APP, strUserID=U1, strStag=STAG, blnInactive=false", Me.client.setAppID(Key, User, Pass, "TOKEN", "ANDROID", "APP", "U1", "STAG", False))
        Assert.Contains("strLogin=ana, strPass=secret", Me.client.validateAccountByLoginXML(Key, User, Pass, "ana", "secret"))
        ' This ByRef array is filled with the five values sent, credentials first, then login and
        ' password.
        Dim personInfo() As Object = Nothing
        Assert.StartsWith("validateAccountByLogin(", Me.client.validateAccountByLogin(Key, User, Pass, "ana", "secret", personInfo))
        Assert.Equal(New Object() {"key", "user", "pass", "ana", "secret"}, personInfo)
    End Sub
    
    <Fact>
    Public Sub CatalogAndSalesAreRead()
        ' The same variable is reused, and each call replaces its content, so each assertion
        ' checks only the latest call's echo.
        Dim result As String = Nothing
        Assert.True(Me.client.getCatalogProds(Key, User, Pass, result, "F", "chair", True))
        Assert.Contains("strFilter=F, strSearch=chair, blnMarketplaceCfg=true", result)
        Assert.True(Me.client.getCatalogProdImgs(Key, User, Pass, result, "sku = 1"))
        Assert.StartsWith("getCatalogProdImgs(", result)
        Assert.True(Me.client.getCatalogProdStock(Key, User, Pass, result, "sku = 2"))
        Assert.Contains("strWhere=sku = 2", result)
        Assert.True(Me.client.getSalesRanking(Key, User, Pass, result, "year = 2026"))
        Assert.Contains("strWhere=year = 2026", result)
    End Sub
    
    <Fact>
    Public Sub TasksAreSavedAndRead()
        ' Only the leading arguments are checked, up to the priority. The users, dates and
        ' trailing ids are sent but not asserted.
        Assert.Contains("strPKTask=T1, strPKType=CALL, strPKPers=C1, strSubject=Call back, strDescrip=About the order, strStatus=OPEN, intPriority=2", Me.client.setTask(Key, User, Pass, "T1", "CALL", "C1", "Call back", "About the order", "OPEN", 2, "U1", "U2", "P1", "20261215", "20261216", "E1", "R1"))
        Dim tasks As System.Data.DataSet = Nothing
        Assert.StartsWith("getTask(", Me.client.getTask(Key, User, Pass, tasks, 5, "draft", "proc", "due"))
        Assert.Equal("proc", tasks.Tables("getTask").Rows(0)("strWhereProc"))
        Assert.StartsWith("getTaskCustomFieldValue(", Me.client.getTaskCustomFieldValue(Key, User, Pass, tasks, "T1", "F1"))
        Assert.Equal("T1", tasks.Tables("getTaskCustomFieldValue").Rows(0)("strPKTask"))
        Assert.Contains("strPKTask=T1, strPKCustomField=F1", Me.client.getTaskCustomFieldValueXML(Key, User, Pass, "T1", "F1"))
        Assert.Contains("strPKPers=C1, intAction=1", Me.client.setTaskContactRelated(Key, User, Pass, "T1", "C1", 1))
        Assert.Contains("strPKTask=T1)", Me.client.setTaskNotify(Key, User, Pass, "T1"))
        Assert.Contains("strFieldPK=F1, strValue=high", Me.client.setTaskCustomFieldValue(Key, User, Pass, "T1", "F1", "high"))
        Me.AssertSentInTheServiceNamespace()
    End Sub
    
    <Fact>
    Public Sub ElectronicDocumentsAreBuiltSignedAndSent()
        Dim invoice As String = Nothing
        ' The string array is sent as its elements, and the echo joins them with a semicolon.
        Assert.True(Me.client.getXMLDoc(Key, User, Pass, invoice, "CR", "private", "public", New String() {"line 1", "line 2"}))
        Assert.Contains("strKeyPublic=public, arrStrDocLines=line 1;line 2", invoice)
        ' The Decimal 12.5D comes back as 12.5, with no trailing zeros. The empty strings fill the
        ' unused optional text parameters.
        Assert.Contains("decAmount=12.5, strComent=paid", Me.client.setEDIDocCompactProcess_AS(Key, User, Pass, "0001", 1, "R1", "RA1", "CASH", "P1", "Chair", 12.5D, "paid", 2, "", "", "", "", "", "", True))
        ' The eleven totals are the distinct values 1 to 11 in order. A match on the whole run
        ' therefore proves that each amount reached the parameter of the same position.
        Assert.Contains("decTotalNoTaxed=1, decTotalTaxed=2, decTotalServTaxed=3, decTotalServNoTaxed=4, decTotalProdsTaxed=5, decTotalProdsNoTaxed=6, decTotalDiscounts=7, decTotalTax=8, decTotalSale=9, decTotalSaleNet=10, decTotalDoc=11, strInfoRefTypeDoc=01",
            Me.client.setEDIDocHeader(Key, User, Pass, 1, "D1", "0001", 1, "R1", "RA1", "20261215", "CRC", "01", "30", "CASH", 1D, 2D, 3D, 4D, 5D, 6D, 7D, 8D, 9D, 10D, 11D, "01", "N1", "20261214", "I1", "fix", "note", "S1", "B1", "O1", 2, "extra"))
        Assert.Contains("dblPrice=2.5, dblQuantity=4, strMeasureID=Unid, dblAmount=10, dblDiscount=1, strDiscountDetail=promo, dblSubTotal=9, dblTotalLine=10.17", Me.client.setEDIDocDetail(Key, User, Pass, 1, "D1", "L1", 1, "P1", "Chair", 2.5D, 4D, "Unid", 10D, 1D, "promo", 9D, 10.17D))
        Assert.Contains("strCode=01, dblRate=13, dblAmount=1.17", Me.client.setEDIDocDetailTax(Key, User, Pass, 1, "L1", "X1", "01", 13D, 1.17D))
        Assert.Contains("strTransmName=Agency, strDatetime=20261215, dblRate=50, dblAmount=0.58", Me.client.setEDIDocDetailTaxEx(Key, User, Pass, 1, "X1", "XE1", "04", "N1", "Agency", "20261215", 50D, 0.58D))
        Assert.Contains("strDocumentID=D1, strCertificateID=CERT", Me.client.setEDIGetXML(Key, User, Pass, "D1", "CERT"))
        Assert.Contains("decTotalTax=1.17, decTotalDoc=10.17, strReceptMsg=1", Me.client.setEDIGetXMLReception(Key, User, Pass, "D1", "K1", "0001", "T1", "20261215", 1.17D, 10.17D, "1", "CERT"))
        ' The base64 document text is passed through as-is, not decoded by the client.
        Assert.Contains("blnReception=false, strDocumentID=D1, strOwnerID=O1, strCertificateID=CERT, strBase64XMLDocument=PGEvPg==", Me.client.setEDISignXML(Key, User, Pass, False, "D1", "O1", "CERT", "PGEvPg=="))
        Assert.Contains("strUTF8Base64XML=PGEvPg==, blnSandbox=true", Me.client.setEDISendSignedXML(Key, User, Pass, False, "D1", "PGEvPg==", True))
        Assert.Contains("blnReception=true, strDocumentID=D1, blnStatus=false, blnSandbox=true", Me.client.getEDIXMLfromDORLAZA(Key, User, Pass, True, "D1", False, True))
        Assert.Contains("strDocumentID=D1, blnSandbox=false", Me.client.getEDIXMLfromGP(Key, User, Pass, "D1", False))
        Assert.StartsWith("setEDINotifyDocument(", Me.client.setEDINotifyDocument(Key, User, Pass, "D1", "Invoice", "Attached", "ACC"))
        Assert.Contains("strSubject=Received, strMessage=Thanks, strAccountID=ACC", Me.client.setEDINotifyAcknowledgment(Key, User, Pass, "D1", "Received", "Thanks", "ACC"))
        ' This covers every synchronous request of this test, including the boolean-returning
        ' getXMLDoc.
        Me.AssertSentInTheServiceNamespace()
    End Sub
    
    <Fact>
    Public Async Function AsyncCallsReportThroughTheirCompletedEvents() As System.Threading.Tasks.Task
        ' A TaskCompletionSource turns the completed event into something the test can await.
        Dim access As New System.Threading.Tasks.TaskCompletionSource(Of ACLClient.getUserAccessCompletedEventArgs)()
        ' The handler is attached before the Async call starts, so a completion cannot be missed.
        AddHandler Me.client.getUserAccessCompleted, Sub(sender, e) access.SetResult(e)
        ' In the Async form, ByRef parameters are passed by value. Their updated values come back
        ' as fields of the event arguments.
        Me.client.getUserAccessAsync(Key, User, Pass, "before", "U1", "A1", "P1", True, "EQ1")
        Dim completed As ACLClient.getUserAccessCompletedEventArgs = Await access.Task
        Assert.True(completed.Result)
        Assert.Contains("strResult=before, strUserPK=U1", completed.strResult)
        ' As in the synchronous call, the licence flag is reported as False although True was
        ' sent.
        Assert.False(completed.blnLicense)
        Assert.Equal(completed.strResult, completed.strEquipmentPK)
        Dim contact As New System.Threading.Tasks.TaskCompletionSource(Of ACLClient.setContactCompletedEventArgs)()
        AddHandler Me.client.setContactCompleted, Sub(sender, e) contact.SetResult(e)
        ' An empty API key makes the service fail. The failure arrives through the event, not as a
        ' thrown exception.
        Me.client.setContactAsync("", User, Pass, "C1", "Ana", "", "", "", 1, 1, 1990, 0, "", "")
        Dim failed As ACLClient.setContactCompletedEventArgs = Await contact.Task
        Assert.IsType(Of System.Web.Services.Protocols.SoapException)(failed.Error)
        ' Reading Result on failed event arguments raises TargetInvocationException, which wraps
        ' the SoapException held in Error.
        Assert.Throws(Of System.Reflection.TargetInvocationException)(Function() failed.Result)
    End Function
    
    <Fact>
    Public Sub EndpointComesFromTheSettingsWithLocalCredentials()
        ' The address comes from the test app.config, which replaces the default in the library
        ' settings.
        Assert.Equal("http://localhost:8089/MireVoClientLibrary_v3.asmx", Me.client.Url)
        ' For a localhost address the client starts with default credentials turned on.
        Assert.True(Me.client.UseDefaultCredentials)
        Me.client.Url = "http://service.example/MireVoClientLibrary_v3.asmx"
        ' Setting a non-local Url turns default credentials off when the caller never set them.
        Assert.False(Me.client.UseDefaultCredentials)
        Dim chosen As New ACLClient.MireVoClientLibrary_v3()
        chosen.UseDefaultCredentials = True
        ' Because UseDefaultCredentials was set explicitly first, changing the Url leaves it on.
        chosen.Url = "http://service.example/MireVoClientLibrary_v3.asmx"
        Assert.True(chosen.UseDefaultCredentials)
    End Sub
    
    <Fact>
    Public Sub EmptyApiKeyIsRefusedAsSoapException()
        Dim refused = Assert.Throws(Of System.Web.Services.Protocols.SoapException)(Function() Me.client.getGlobalContact("", User, Pass, "", ""))
        ' The service's refusal text is carried in the SoapException message.
        Assert.Contains("invalid credentials", refused.Message)
    End Sub
    
    <Fact>
    Public Sub UnreachableServiceRaisesWebException()
        ' The test expects no service to answer at this address.
        Me.client.Url = "http://localhost:9/MireVoClientLibrary_v3.asmx"
        ' A failed connection surfaces as WebException, not as SoapException, because no SOAP
        ' reply arrives.
        Assert.Throws(Of System.Net.WebException)(Function() Me.client.getCNXInfo(Key, User, Pass))
    End Sub
End Class
