''' <summary>
''' Keeps the program's settings as name/value rows in one "Config" table, held in a shared DataSet
''' and stored as an XML file next to the executable. Building an instance reloads that file, first
''' writing a one-row seed file if none exists. Each property looks up its row by name and falls
''' back to a default when the row is missing: an empty string, or the built-in service address for
''' WSEndpoint. Setters change the row in memory or append a new one, and nothing reaches disk until
''' Save is called. Because the DataSet is Shared, every instance sees the same rows, and
''' constructing another instance clears and rereads them, which drops unsaved changes.
''' </summary>
Public Class Config

    Private Shared _ds As New DataSet

    Private Function Find(ByVal Query As String) As DataRow
        ' The filter is an exact match on Name. If several rows share a name, only the first row
        ' Select returns is used. A name with no row gives Nothing, which lets each getter apply
        ' its own default.
        Dim rows() As DataRow = _ds.Tables("Config").Select("Name = '" & Query & "'")
        If Not rows Is Nothing AndAlso rows.Length > 0 Then
            Return rows(0)
        Else
            Return Nothing
        End If
    End Function

    Private Sub SetValue(ByVal Query As String, ByVal Value As String)
        Dim rows() As DataRow = _ds.Tables("Config").Select("Name = '" & Query & "'")
        ' This is an update-or-insert. An existing name keeps its row and only Value changes. An
        ' unknown name gets a new row, so repeated sets through this method never add a second row
        ' for a name.
        If Not rows Is Nothing AndAlso rows.Length > 0 Then
            rows(0).Item("Value") = Value
        Else
            Dim row As DataRow = _ds.Tables("Config").NewRow()
            row.Item("Name") = Query
            row.Item("Value") = Value
            _ds.Tables("Config").Rows.Add(row)
        End If
    End Sub

    Public Property WarehousePassword() As String
        Get
            Dim row As DataRow = Find("WarehousePassword")
            If Not row Is Nothing Then
                Return row.Item("Value")
            Else
                Return ""
            End If
        End Get
        Set(ByVal value As String)
            SetValue("WarehousePassword", value)
        End Set
    End Property

    Public Property WarehouseCode() As String
        Get
            Dim row As DataRow = Find("WarehouseCode")
            If Not row Is Nothing Then
                Return row.Item("Value")
            Else
                Return ""
            End If
        End Get
        Set(ByVal value As String)
            SetValue("WarehouseCode", value)
        End Set
    End Property

    Public ReadOnly Property SitePassword() As String
        Get
            Return "YOUR_SITE_PASSWORD"
        End Get
    End Property

    ''' <summary>
    ''' A WSEndpoint entry in dsConfig.xml points the program at another service address.
    ''' </summary>
    Public ReadOnly Property WSEndpoint() As String
        Get
            Dim row As DataRow = Find("WSEndpoint")
            If Not row Is Nothing Then
                Return row.Item("Value")
            Else
                ' This address is the same one the proxy sets as its default Url.
                Return "https://www.transfer-service.example/FileTransferMgmtWS.asmx"
            End If
        End Get
    End Property

    Public Property SiteCode() As String
        Get
            Dim row As DataRow = Find("SiteCode")
            If Not row Is Nothing Then
                Return row.Item("Value")
            Else
                Return ""
            End If
        End Get
        Set(ByVal value As String)
            SetValue("SiteCode", value)
        End Set
    End Property

    Public Property ReadFolder() As String
        Get
            Dim row As DataRow = Find("ReadFolder")
            If Not row Is Nothing Then
                Return row.Item("Value")
            Else
                Return ""
            End If
        End Get
        Set(ByVal value As String)
            SetValue("ReadFolder", value)
        End Set
    End Property

    Public Sub New()
        _ds.DataSetName = "TransferConfig"
        Read(_ds)
    End Sub

    Public Sub Read(ByRef ds As DataSet)
        ' Writing the seed file first lets ReadXml always find a file. Without it, ReadXml on a
        ' missing file would throw.
        If Not System.IO.File.Exists(System.IO.Path.Combine(Application.StartupPath, "dsConfig.xml")) Then
            CreateDataSet()
        End If
        ' Clear empties the rows but keeps the tables. Without it, rereading into the shared
        ' DataSet would append a second copy of every row.
        ds.Clear()
        ds.ReadXml(System.IO.Path.Combine(Application.StartupPath, "dsConfig.xml"))

    End Sub

    Public Sub Save()
        ' The whole in-memory DataSet replaces the file. No schema is written, so the next Read
        ' infers the columns from the rows.
        System.IO.File.Delete(System.IO.Path.Combine(Application.StartupPath, "dsConfig.xml"))
        _ds.WriteXml(System.IO.Path.Combine(Application.StartupPath, "dsConfig.xml"))

    End Sub

    Private Sub CreateDataSet()
        Dim dsTemp As New DataSet
        dsTemp.Tables.Add(New DataTable("Config"))
        dsTemp.Tables("Config").Columns.Add(New DataColumn("Name", GetType(String)))
        dsTemp.Tables("Config").Columns.Add(New DataColumn("Value", GetType(String)))

        ' WriteXml without a schema writes only rows. This sample row is what lets the next
        ' ReadXml infer a Config table with Name and Value columns. After loading, it sits among
        ' the settings as an ordinary entry named "Test".
        Dim row As DataRow = dsTemp.Tables("Config").NewRow()
        row.Item("Name") = "Test"
        row.Item("Value") = "Value"

        dsTemp.Tables("Config").Rows.Add(row)
        dsTemp.WriteXml(System.IO.Path.Combine(Application.StartupPath, "dsConfig.xml"))

    End Sub
End Class
