' The forms and Config share one dsConfig.xml beside the test host, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module TestConfig

    Public ReadOnly ConfigFile As String = Path.Combine(Application.StartupPath, "dsConfig.xml")

    ''' <summary>
    ''' Writes dsConfig.xml as Config saves it, from name and value pairs.
    ''' </summary>
    Public Sub WriteConfig(ByVal ParamArray entries() As String)
        Dim root As New XElement("TransferConfig")
        For i As Integer = 0 To entries.Length - 1 Step 2
            root.Add(New XElement("Config", New XElement("Name", entries(i)), New XElement("Value", entries(i + 1))))
        Next
        root.Save(ConfigFile)
    End Sub

End Module
