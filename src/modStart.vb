' Runs Form1 as the main window on an STA thread; any exception escaping it shows a message box
' and exits.
#Region " modStart "

Module modStart

#Region " Start Point "

    <STAThread()> _
    Public Sub Main()
        'global error handler
        Try
            Application.Run(New Form1)
        Catch ex As Exception
            MessageBox.Show("Application Error: " & ex.Message)
            Application.Exit()
        End Try
    End Sub

#End Region

End Module

#End Region
