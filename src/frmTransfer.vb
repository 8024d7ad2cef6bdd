Option Explicit On

#Region " frmTransfer "

Partial Public Class frmTransfer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " Form Variables "
    ''' <summary>
    ''' Restored into picFile once it has shrunk away.
    ''' </summary>
    Dim StartHeight, StartWidth, StartY As Integer
#End Region

#Region " Timers "

    Private Sub timAnimate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timAnimate.Tick
        'make it move slowly
        If picFile.Location.X + picFile.Width < picWarehouse.Location.X Then
            picFile.Location = New Point(picFile.Location.X + 10, picFile.Location.Y)
        Else
            'if the picture is visible, make it shrink
            If picFile.Size.Width > 0 Then
                ' With the 32 by 32 icon, four ticks bring the width to zero.
                picFile.Width -= 8
                picFile.Height -= 8
                ' Moving Y down 4 while height shrinks 8 keeps the icon's vertical centre
                ' fixed.
                picFile.Location = New Point(picFile.Location.X + 20, picFile.Location.Y + 4)
            Else
                'the picture has shrunk away, reset it back to its starting state
                picFile.Location = New Point(picClient.Location.X + picClient.Width, Me.StartY)
                picFile.Height = StartHeight
                picFile.Width = StartWidth
            End If
        End If
    End Sub

#End Region

#Region " Form Level Logic "

    ''' <summary>
    ''' Tick runs on the UI thread, so no tick fires before the start values below are captured.
    ''' </summary>
    Private Sub frmTransfer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'enable the timers
        timAnimate.Enabled = True
        'take pictures of the picFile's starting point so we can reset it once it goes off the wall
        StartHeight = picFile.Height
        StartWidth = picFile.Width
        StartY = picFile.Location.Y
    End Sub

#End Region

#Region " Form Attributes "

    Private Sub frmTransfer_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        'disable timers
        timAnimate.Enabled = False
    End Sub

    ''' <summary>
    ''' EventHandler signature, so any event can be wired to close the form.
    ''' </summary>
    Public Sub KillMe(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

#End Region

End Class

#End Region
