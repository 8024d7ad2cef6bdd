''' <summary>
''' A settings window that fills four text boxes from a new Config on load, lets the user choose a
''' file path through a dialog, and copies the edited values into another Config, calls Save and
''' then closes.
''' </summary>
Public Class frmSettings

#Region "Declarations"
#End Region

#Region "Methods"
    Private Sub cmdFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFile.Click

        Dim openfile As New System.Windows.Forms.OpenFileDialog()
        openfile.Title = "Select a File"
        openfile.ShowDialog()
        ' The box changes only when a non-empty name comes back, so cancelling the dialog keeps
        ' the earlier path.
        If openfile.FileName Is Nothing = False AndAlso openfile.FileName.Length > 0 Then
            Me.txtFile.Text = openfile.FileName
        End If
        openfile.Dispose()
        openfile = Nothing

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim oConfig As New Config
        oConfig.WarehousePassword = txtWarehousePassword.Text
        oConfig.SiteCode = txtSiteCode.Text
        oConfig.WarehouseCode = txtWarehouseCode.Text
        ' The full path of the chosen file is what gets stored as ReadFolder.
        oConfig.ReadFolder = Me.txtFile.Text
        oConfig.Save()
        Me.Close()
    End Sub

    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oConfig As New Config
        Me.txtWarehousePassword.Text = oConfig.WarehousePassword
        Me.txtWarehouseCode.Text = oConfig.WarehouseCode
        Me.txtSiteCode.Text = oConfig.SiteCode
        Me.txtFile.Text = oConfig.ReadFolder
    End Sub

    Private Sub CmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClose.Click
        ' Closes without calling Save, so any edits are dropped.
        Me.Close()
    End Sub
#End Region

End Class
