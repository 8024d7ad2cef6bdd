''' <summary>
''' Adds the running assembly's version to the version label's existing text when the About form
''' loads, skipping trailing zero parts.
''' </summary>
Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lblVersion.Text &= " " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Major
        Me.lblVersion.Text &= "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Minor
        If System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Build <> 0 Or System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Revision <> 0 Then
            Me.lblVersion.Text &= "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Build
        End If
        If System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Revision <> 0 Then
            Me.lblVersion.Text &= "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Revision
        End If


    End Sub
End Class
