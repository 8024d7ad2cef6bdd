Imports System.Web.Services.Protocols
Imports appLockdownTransfer.FileTransferWSProxy

''' <summary>
''' Starts the transfer service stand-in on a free local port with an empty folder store.
''' </summary>
Public Class ServiceFixture
    Implements IDisposable

    ''' <summary>
    ''' A fresh folder name per fixture, so runs never see each other's files; Dispose deletes it
    ''' with everything in it.
    ''' </summary>
    Public ReadOnly Store As String = Path.Combine(Path.GetTempPath(), "transfer-store-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Url As String
    Private ReadOnly _service As FileTransferService.TransferService

    Public Sub New()
        ' Port 0 lets the system pick a free loopback port; the probe is stopped at once so the
        ' service can listen on that port.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        _service = New FileTransferService.TransferService(port, Store)
        _service.Start()
        ' The stub's prefix is the port root, so it answers this .asmx path as it would any other.
        Url = "http://127.0.0.1:" & port & "/FileTransferMgmtWS.asmx"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _service.Stop()
        If Directory.Exists(Store) Then Directory.Delete(Store, True)
    End Sub
End Class

''' <summary>
''' xUnit builds one ServiceFixture for the class but a new TransferTests for each test, so the
''' constructor rewrites dsConfig.xml before every test and undoes the endpoint that
''' UploadThrowsWhenNoServiceAnswers writes.
''' </summary>
Public Class TransferTests
    Implements IClassFixture(Of ServiceFixture)

    Private ReadOnly _fixture As ServiceFixture

    Public Sub New(ByVal fixture As ServiceFixture)
        _fixture = fixture
        WriteConfig("WarehouseCode", "WH1", "WarehousePassword", "pw", "WSEndpoint", fixture.Url)
    End Sub

    Private Function TempFile(ByVal name As String, ByVal content() As Byte) As String
        ' Each source file gets its own GUID folder under the store, so tests can reuse a name
        ' such as site.dat.
        Dim folder As String = Path.Combine(_fixture.Store, "sources", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        File.WriteAllBytes(Path.Combine(folder, name), content)
        Return Path.Combine(folder, name)
    End Function

    Private Function Client() As FileTransferMgmtWS
        Return New FileTransferMgmtWS With {.Url = _fixture.Url}
    End Function

    Private Function Upload(ByVal site As String, ByVal dest As DestFolderType, ByVal name As String, ByVal content() As Byte) As UploadFileResponse
        Return Client().UploadFile(New UploadFileRequest With {.SiteCode = site, .DestFolder = dest, .Filename = name, .Content = content})
    End Function

    <Fact>
    Public Sub UploadLandsTheFileByteForByteUnderItsNameInTheSitesFromSiteFolder()
        ' 3000 bytes cycling through 0 to 250 (byte 251 is 0 again), so any shifted or dropped
        ' byte shows in the comparison.
        Dim content() As Byte = Enumerable.Range(0, 3000).Select(Function(i) CByte(i Mod 251)).ToArray()
        Assert.True(New Transfer().UploadFile(TempFile("site.dat", content), "UP1"))
        Dim stored As String = Path.Combine(_fixture.Store, "UP1", "FromSite", "site.dat")
        ' Searching every folder under UP1 proves that the one file went to FromSite and nowhere
        ' else.
        Assert.Equal(New String() {stored}, Directory.GetFiles(Path.Combine(_fixture.Store, "UP1"), "*", SearchOption.AllDirectories))
        Assert.Equal(content, File.ReadAllBytes(stored))
    End Sub

    <Fact>
    Public Sub UploadOfAMissingFileThrows()
        ' Assert.Throws(Of Exception) needs the exact type Exception, not a subclass.
        Dim ex As Exception = Assert.Throws(Of Exception)(Function() New Transfer().UploadFile(Path.Combine(Path.GetTempPath(), "no-such-file.dat"), "UP2"))
        Assert.Equal("Selected file does not exist", ex.Message)
    End Sub

    <Fact>
    Public Sub UploadReturnsFalseOnAFailureAcknowledgement()
        ' An empty site code makes the stub answer with only a Message and leave Acknowledge
        ' unset, which the test expects the client to treat as failure.
        Assert.False(New Transfer().UploadFile(TempFile("site.dat", New Byte() {1, 2}), ""))
    End Sub

    <Fact>
    Public Sub UploadThrowsWhenNoServiceAnswers()
        ' WriteConfig replaces the whole file, so only the endpoint remains, pointing at port 1,
        ' where the stub does not listen.
        WriteConfig("WSEndpoint", "http://127.0.0.1:1/FileTransferMgmtWS.asmx")
        Assert.ThrowsAny(Of Exception)(Function() New Transfer().UploadFile(TempFile("site.dat", New Byte() {1}), "UP3"))
    End Sub

    <Fact>
    Public Sub UpdateCustomerSiteCreatesTheSiteFolders()
        Dim response As UpdateCustomerSiteResponse = Client().UpdateCustomerSite(New UpdateCustomerSiteRequest With {.SiteCode = "NEW"})
        Assert.Equal(AcknowledgeType.Success, response.Acknowledge)
        ' The stub creates one folder per DestFolderType value; these three names are the ones
        ' checked.
        For Each dest As String In {"ToSite", "FromSite", "Upgrade"}
            Assert.True(Directory.Exists(Path.Combine(_fixture.Store, "NEW", dest)))
        Next
    End Sub

    <Fact>
    Public Sub FileListNamesTheFilesOfTheFolderThroughBeginAndEnd()
        Dim oFT As FileTransferMgmtWS = Client()
        Dim request As New CustomerFileListRequest With {.SiteCode = "LS1", .DestFolder = DestFolderType.ToSite}
        ' Before any upload the ToSite folder does not exist, and the stub lists it as empty.
        Assert.Empty(oFT.EndReceiveCustomerFileList(oFT.BeginReceiveCustomerFileList(request, Nothing, Nothing)).CustomerFileList)
        Upload("LS1", DestFolderType.ToSite, "a.dat", New Byte() {1})
        ' The FromSite upload must not show up in the ToSite list.
        Upload("LS1", DestFolderType.FromSite, "b.dat", New Byte() {2})
        Dim response As CustomerFileListResponse = oFT.EndReceiveCustomerFileList(oFT.BeginReceiveCustomerFileList(request, Nothing, Nothing))
        Assert.Equal(New String() {"a.dat"}, response.CustomerFileList.Select(Function(f) f.FileName))
    End Sub

    <Fact>
    Public Sub GetFileReturnsTheBytesAndFaultsWhenTheFileIsMissing()
        Upload("GF1", DestFolderType.ToSite, "get.dat", New Byte() {5, 6, 7})
        Dim request As New DownLoadFilesRequest With {.SiteCode = "GF1", .DestFolder = DestFolderType.ToSite, .FileName = "get.dat"}
        Assert.Equal(New Byte() {5, 6, 7}, Client().GetFile(request))
        request.FileName = "none.dat"
        ' The stub throws for a missing file and answers with a SOAP fault, which the proxy raises
        ' as SoapException.
        Assert.Throws(Of SoapException)(Function() Client().GetFile(request))
    End Sub

    <Fact>
    Public Sub DeleteCustomerFileRemovesTheFileAndFailsWhenItIsGone()
        Upload("DL1", DestFolderType.ToSite, "del.dat", New Byte() {1})
        Dim request As New DeleteCustomerFileRequest With {.SiteCode = "DL1", .DestFolder = DestFolderType.ToSite, .Filename = "del.dat"}
        Assert.Equal(AcknowledgeType.Success, Client().DeleteCustomerFile(request).Acknowledge)
        Assert.False(File.Exists(Path.Combine(_fixture.Store, "DL1", "ToSite", "del.dat")))
        ' The same request again finds no file, so the stub answers with only a Message.
        Dim again As DeleteCustomerFileResponse = Client().DeleteCustomerFile(request)
        Assert.Equal(AcknowledgeType.Failure, again.Acknowledge)
        Assert.False(String.IsNullOrEmpty(again.Message))
    End Sub

    <Fact>
    Public Sub LastUpgradeDateIsTheNewestUpgradeFile()
        Dim request As New LastUpgradeDateRequest With {.SiteCode = "UG1"}
        ' UG1 has no Upgrade folder yet, so the stub reports failure.
        Assert.Equal(AcknowledgeType.Failure, Client().GetLastUpgradeDate(request).Acknowledge)
        Upload("UG1", DestFolderType.Upgrade, "old.zip", New Byte() {1})
        Upload("UG1", DestFolderType.Upgrade, "new.zip", New Byte() {2})
        Dim newest As Date = New Date(2026, 3, 4, 5, 6, 7)
        ' Both uploads land within moments of each other, so the write times are set 30 days apart
        ' to fix which one is newest.
        File.SetLastWriteTime(Path.Combine(_fixture.Store, "UG1", "Upgrade", "old.zip"), newest.AddDays(-30))
        File.SetLastWriteTime(Path.Combine(_fixture.Store, "UG1", "Upgrade", "new.zip"), newest)
        Dim response As LastUpgradeDateResponse = Client().GetLastUpgradeDate(request)
        Assert.Equal(AcknowledgeType.Success, response.Acknowledge)
        ' The stub returns the largest last write time, so new.zip's date comes back.
        Assert.Equal(newest, response.LastUpgradeDateTime)
    End Sub

End Class
