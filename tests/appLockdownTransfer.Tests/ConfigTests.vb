''' <summary>
''' Checks Config against the dsConfig.xml that TestConfig writes: the file is created on first
''' read, absent names read empty, and repeated reads add no rows. It also checks that saving an
''' empty field replaces the stored value and that WSEndpoint falls back to the service address.
''' </summary>
Public Class ConfigTests

    <Fact>
    Public Sub FirstReadCreatesTheFileAndMissingKeysReadEmpty()
        File.Delete(ConfigFile)
        Dim oConfig As New Config
        Assert.True(File.Exists(ConfigFile))
        Assert.Equal("", oConfig.WarehouseCode)
        Assert.Equal("", oConfig.ReadFolder)
    End Sub

    <Fact>
    Public Sub ReadingAgainDoesNotDuplicateRows()
        WriteConfig("SiteCode", "S1", "WarehouseCode", "WH1")
        Dim first As New Config
        Dim second As New Config
        ' After two reads and a save the file must still hold one row per name, the two that
        ' WriteConfig wrote.
        second.Save()
        Assert.Equal(2, XDocument.Load(ConfigFile).Root.Elements("Config").Count())
    End Sub

    <Fact>
    Public Sub SavingAnEmptyFieldOverwritesTheStoredValue()
        WriteConfig("SiteCode", "S1")
        Dim oConfig As New Config
        oConfig.SiteCode = ""
        oConfig.Save()
        Assert.Equal("", New Config().SiteCode)
    End Sub

    <Fact>
    Public Sub WSEndpointComesFromItsEntryElseTheServiceAddress()
        WriteConfig("SiteCode", "S1")
        Assert.Equal("https://www.transfer-service.example/FileTransferMgmtWS.asmx", New Config().WSEndpoint)
        WriteConfig("WSEndpoint", "http://127.0.0.1:1/FileTransferMgmtWS.asmx")
        Assert.Equal("http://127.0.0.1:1/FileTransferMgmtWS.asmx", New Config().WSEndpoint)
    End Sub

End Class
