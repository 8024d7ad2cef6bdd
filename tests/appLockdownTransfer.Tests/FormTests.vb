Imports System.Reflection

''' <summary>
''' Builds each form on the test thread and reads its controls directly; the settings tests write
''' dsConfig.xml first, since the form reads and writes that shared file.
''' </summary>
Public Class FormTests

    <Fact>
    Public Sub MainWindowOpensWithItsMenusAndUploadButton()
        Using frm As New Form1
            frm.Show()
            Assert.Same(frm.MainMenu1, frm.Menu)
            ' The main menu must hold Program then Help in that order, with Settings first under
            ' Program and About first under Help.
            Assert.Equal(New String() {"Program", "Help"}, frm.Menu.MenuItems.Cast(Of MenuItem).Select(Function(m) m.Text))
            Assert.Same(frm.mnuSettings, frm.mnuProgram.MenuItems(0))
            Assert.Same(frm.mnuAbout, frm.mnuHelp.MenuItems(0))
            Assert.True(frm.cmdUpload.Visible)
            Assert.Equal("Click to Upload", frm.cmdUpload.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SettingsShowsTheStoredValues()
        WriteConfig("WarehouseCode", "WH1", "WarehousePassword", "pw1", "SiteCode", "S1", "ReadFolder", "/data/site.dat")
        Using frm As New frmSettings
            frm.Show()
            Assert.Equal("WH1", frm.txtWarehouseCode.Text)
            Assert.Equal("pw1", frm.txtWarehousePassword.Text)
            Assert.Equal("S1", frm.txtSiteCode.Text)
            Assert.Equal("/data/site.dat", frm.txtFile.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SettingsSaveStoresAllFourFields()
        WriteConfig("SiteCode", "old")
        Using frm As New frmSettings
            frm.Show()
            frm.txtWarehouseCode.Text = "WH2"
            frm.txtWarehousePassword.Text = "pw2"
            frm.txtSiteCode.Text = "S2"
            frm.txtFile.Text = "/data/other.dat"
            ' Save must both store the four text boxes and hide the form; the new Config below
            ' reads them back from the file.
            frm.cmdSave.PerformClick()
            Assert.False(frm.Visible)
        End Using
        Dim oConfig As New Config
        Assert.Equal("WH2", oConfig.WarehouseCode)
        Assert.Equal("pw2", oConfig.WarehousePassword)
        Assert.Equal("S2", oConfig.SiteCode)
        Assert.Equal("/data/other.dat", oConfig.ReadFolder)
    End Sub

    <Fact>
    Public Sub SettingsCloseDiscardsEdits()
        WriteConfig("SiteCode", "S1")
        Using frm As New frmSettings
            frm.Show()
            frm.txtSiteCode.Text = "changed"
            ' Close hides the form without saving, so the file still holds S1.
            frm.CmdClose.PerformClick()
            Assert.False(frm.Visible)
        End Using
        Assert.Equal("S1", New Config().SiteCode)
    End Sub

    <Fact>
    Public Sub AboutShowsTheAssemblyVersion()
        Using frm As New frmAbout
            frm.Show()
            Assert.Equal("Version 1.0", frm.lblVersion.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TransferWindowCarriesTheFileToTheWarehouseAndStartsOver()
        Using frm As New frmTransfer
            ' A 5 ms tick lets a whole pass fit well within the 20-second deadline.
            frm.timAnimate.Interval = 5
            frm.Show()
            Dim start As Point = frm.picFile.Location
            Dim size As Size = frm.picFile.Size
            Dim shrunk As Boolean = False
            Dim deadline As Date = Now.AddSeconds(20)
            ' DoEvents pumps messages so the form's timer ticks on this thread; the loop ends once
            ' the picture has shrunk and then returned to full size, which marks one finished
            ' pass.
            Do Until (shrunk AndAlso frm.picFile.Size = size) OrElse Now > deadline
                Application.DoEvents()
                Threading.Thread.Sleep(1)
                If frm.picFile.Width < size.Width Then
                    shrunk = True
                    ' Shrinking may only happen once the file picture's right edge has passed the
                    ' warehouse picture's left edge.
                    Assert.True(frm.picFile.Right > frm.picWarehouse.Left)
                End If
            Loop
            Assert.True(shrunk)
            ' After a pass the picture starts over at the client picture's right edge, on its
            ' first row and at full size.
            Assert.Equal(New Point(frm.picClient.Right, start.Y), frm.picFile.Location)
            Assert.Equal(size, frm.picFile.Size)
        End Using
    End Sub

    <Fact>
    Public Sub StopAnimateClosesTheTransferWindowThatStartAnimateOpened()
        Using frm As New Form1
            ' An upload that fails at once stops the animation straight after starting it.
            GetType(Form1).GetMethod("StartAnimate", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, Nothing)
            GetType(Form1).GetMethod("StopAnimate", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, Nothing)
            Dim animate As frmTransfer = GetType(Form1).GetField("Animate", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)
            ' The window closes on its own thread, so the test waits a bounded time for it.
            Dim deadline As Date = Now.AddSeconds(5)
            Do Until animate.IsDisposed OrElse Now > deadline
                Threading.Thread.Sleep(10)
            Loop
            Assert.True(animate.IsDisposed)
        End Using
    End Sub

End Class
