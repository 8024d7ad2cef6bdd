Public Class frmSettings

#Region "Declarations"
#End Region

#Region "Methods"
    Private Sub cmdFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFile.Click

        Dim openfile As New System.Windows.Forms.OpenFileDialog()
        openfile.Title = "Select a File"
        openfile.ShowDialog()
        ' A cancelled dialog leaves FileName empty, so the existing path in txtFile is kept.
        If openfile.FileName Is Nothing = False AndAlso openfile.FileName.Length > 0 Then
            Me.txtFile.Text = openfile.FileName
        End If
        openfile.Dispose()
        openfile = Nothing

    End Sub

    ''' <summary>
    ''' Fields are saved unchecked, so empty values overwrite stored ones.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim varD As New Config
        varD.WarehousePassword = txtWarehousePassword.Text
        varD.SiteCode = txtSiteCode.Text
        varD.WarehouseCode = txtWarehouseCode.Text
        ' The chosen file path goes into ReadFolder, the same property the Load handler reads back
        ' into txtFile.
        varD.ReadFolder = Me.txtFile.Text
        varD.Save()
        Me.Close()
    End Sub

    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim varD As New Config
        Me.txtWarehousePassword.Text = varD.WarehousePassword
        Me.txtWarehouseCode.Text = varD.WarehouseCode
        Me.txtSiteCode.Text = varD.SiteCode
        Me.txtFile.Text = varD.ReadFolder
    End Sub

    ''' <summary>
    ''' Closes without saving, so edits are discarded.
    ''' </summary>
    Private Sub CmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClose.Click
        Me.Close()
    End Sub
#End Region

End Class
