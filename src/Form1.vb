' Runs the main window, where the upload button sends the file at the configured read folder for
' the configured site through Transfer.UploadFile. While the upload blocks the UI thread, a
' transfer form runs on a second thread with its own message loop. The Animate field is shared by
' both threads: StartAnimate clears it, the worker thread sets it, and StopAnimate waits for it.
' StartAnimate must run before each StopAnimate, or the wait never ends.
Imports System.Threading

Public Class Form1

    Private Animate As frmTransfer

    Private Sub temp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim oConfig As New Config
        Dim pw As String
        Dim pw2 As String

        pw = oConfig.WarehousePassword
        oConfig.WarehousePassword = "password"
        pw2 = oConfig.WarehousePassword
        oConfig.Save()
    End Sub

    Private Sub mnuSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSettings.Click
        Dim frm As New appLockdownTransfer.frmSettings
        Dim oConfig As Config

        frm.ShowDialog()
        frm.Dispose()

        oConfig = New Config

    End Sub

    Private Sub cmdUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpload.Click

        Dim oTransfer As New Transfer
        Dim oConfig As New Config()
        Try
            ' The upload blocks this thread, so the transfer form has to be running before the
            ' upload starts.
            StartAnimate()


            oTransfer.UploadFile(oConfig.ReadFolder, oConfig.SiteCode)
            StopAnimate()
            MessageBox.Show("Transfer Complete", "Transfer Complete")

        Catch ex As Exception
            ' StopAnimate runs on the error path too, so the worker thread's form always closes.
            StopAnimate()
            MessageBox.Show("Error: " + ex.Message)

        End Try


    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub StartAnimate()

        ' Clearing the field first makes StopAnimate wait for this call's form, not one left from
        ' an earlier upload.
        Animate = Nothing
        Dim thr As New System.Threading.Thread(AddressOf ExecuteAnimateThread)
        thr.Start()

    End Sub

    Private Sub StopAnimate()

        ' An upload that fails at once can get here before the transfer form exists, so wait for
        ' its window, then close it through KillMe on the form's own thread.
        Do While Animate Is Nothing OrElse Not Animate.IsHandleCreated
            Thread.Sleep(10)
        Loop
        Animate.Invoke(New EventHandler(AddressOf Animate.KillMe), Me, EventArgs.Empty)

    End Sub

    Private Sub ExecuteAnimateThread()
        ' Application.Run gives the form its own message loop on this thread, so it keeps painting
        ' while the UI thread is busy. The thread ends when the form closes.
        Animate = New frmTransfer
        System.Windows.Forms.Application.Run(Animate)

    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Dim frm As New frmAbout
        frm.ShowDialog()
        frm.Dispose()

    End Sub

End Class
