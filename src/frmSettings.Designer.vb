<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWarehousePassword As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSiteCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtWarehouseCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtFile As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmdFile As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CmdClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdSave As Infragistics.Win.Misc.UltraButton

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSettings))
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.txtWarehousePassword = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.txtSiteCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtWarehouseCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.txtFile = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cmdFile = New Infragistics.Win.Misc.UltraButton
        Me.CmdClose = New Infragistics.Win.Misc.UltraButton
        Me.cmdSave = New Infragistics.Win.Misc.UltraButton
        CType(Me.txtWarehousePassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSiteCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWarehouseCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(241, 239, 226)
        Appearance1.BackGradientAlignment = CType(2, Infragistics.Win.GradientAlignment)
        Appearance1.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance1.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.UltraLabel1.Location = New System.Drawing.Point(24, 16)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(100, 16)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Warehouse: "
        '
        'UltraLabel2
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(241, 239, 226)
        Appearance2.BackGradientAlignment = CType(2, Infragistics.Win.GradientAlignment)
        Appearance2.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance2.ForeColor = System.Drawing.Color.FromArgb(50, 75, 50)
        Me.UltraLabel2.Appearance = Appearance2
        Me.UltraLabel2.BorderStyleOuter = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.UltraLabel2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(352, 216)
        Me.UltraLabel2.TabIndex = 1
        '
        'UltraLabel3
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(241, 239, 226)
        Appearance3.BackGradientAlignment = CType(2, Infragistics.Win.GradientAlignment)
        Appearance3.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance3.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.UltraLabel3.Appearance = Appearance3
        Me.UltraLabel3.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.UltraLabel3.Location = New System.Drawing.Point(24, 40)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(100, 16)
        Me.UltraLabel3.TabIndex = 2
        Me.UltraLabel3.Text = "Password: "
        '
        'txtWarehousePassword
        '
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(127, 157, 185)
        Me.txtWarehousePassword.Appearance = Appearance4
        Me.txtWarehousePassword.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.txtWarehousePassword.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.txtWarehousePassword.Location = New System.Drawing.Point(112, 40)
        Me.txtWarehousePassword.Name = "txtWarehousePassword"
        Me.txtWarehousePassword.PasswordChar = "*"c
        Me.txtWarehousePassword.Size = New System.Drawing.Size(216, 22)
        Me.txtWarehousePassword.TabIndex = 4
        '
        'UltraLabel4
        '
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(241, 239, 226)
        Appearance5.BackGradientAlignment = CType(2, Infragistics.Win.GradientAlignment)
        Appearance5.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance5.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.UltraLabel4.Appearance = Appearance5
        Me.UltraLabel4.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.UltraLabel4.Location = New System.Drawing.Point(24, 64)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(100, 16)
        Me.UltraLabel4.TabIndex = 5
        Me.UltraLabel4.Text = "Site Code: "
        '
        'txtSiteCode
        '
        Appearance6.BorderColor = System.Drawing.Color.FromArgb(127, 157, 185)
        Me.txtSiteCode.Appearance = Appearance6
        Me.txtSiteCode.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.txtSiteCode.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.txtSiteCode.Location = New System.Drawing.Point(112, 64)
        Me.txtSiteCode.Name = "txtSiteCode"
        Me.txtSiteCode.Size = New System.Drawing.Size(216, 22)
        Me.txtSiteCode.TabIndex = 6
        '
        'txtWarehouseCode
        '
        Appearance7.BorderColor = System.Drawing.Color.FromArgb(127, 157, 185)
        Me.txtWarehouseCode.Appearance = Appearance7
        Me.txtWarehouseCode.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.txtWarehouseCode.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.txtWarehouseCode.Location = New System.Drawing.Point(112, 16)
        Me.txtWarehouseCode.Name = "txtWarehouseCode"
        Me.txtWarehouseCode.Size = New System.Drawing.Size(216, 22)
        Me.txtWarehouseCode.TabIndex = 7
        '
        'UltraLabel5
        '
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.BackColor2 = System.Drawing.Color.FromArgb(241, 239, 226)
        Appearance8.BackGradientAlignment = CType(2, Infragistics.Win.GradientAlignment)
        Appearance8.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance8.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.UltraLabel5.Appearance = Appearance8
        Me.UltraLabel5.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.UltraLabel5.Location = New System.Drawing.Point(24, 88)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(100, 16)
        Me.UltraLabel5.TabIndex = 8
        Me.UltraLabel5.Text = "File: "
        '
        'txtFile
        '
        Appearance9.BorderColor = System.Drawing.Color.FromArgb(127, 157, 185)
        Me.txtFile.Appearance = Appearance9
        Me.txtFile.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.txtFile.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.txtFile.Location = New System.Drawing.Point(112, 88)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(216, 22)
        Me.txtFile.TabIndex = 9
        '
        'cmdFile
        '
        Appearance10.BorderColor = System.Drawing.Color.FromArgb(127, 157, 185)
        Appearance10.Image = resources.GetObject("Appearance10.Image")
        Me.cmdFile.Appearance = Appearance10
        Me.cmdFile.BackColor = System.Drawing.Color.GhostWhite
        Me.cmdFile.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        Me.cmdFile.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFile.Location = New System.Drawing.Point(328, 88)
        Me.cmdFile.Name = "cmdFile"
        Me.cmdFile.ShowFocusRect = False
        Me.cmdFile.ShowOutline = False
        Me.cmdFile.Size = New System.Drawing.Size(19, 22)
        Me.cmdFile.SupportThemes = False
        Me.cmdFile.TabIndex = 295
        '
        'CmdClose
        '
        Me.CmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance11.BackColor = System.Drawing.Color.White
        Appearance11.BackColor2 = System.Drawing.Color.FromArgb(236, 233, 216)
        Appearance11.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Appearance11.ForegroundAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance11.Image = resources.GetObject("Appearance11.Image")
        Appearance11.ImageAlpha = CType(1, Infragistics.Win.Alpha)
        Me.CmdClose.Appearance = Appearance11
        Me.CmdClose.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmdClose.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CmdClose.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdClose.ImageSize = New System.Drawing.Size(24, 24)
        Me.CmdClose.Location = New System.Drawing.Point(200, 128)
        Me.CmdClose.Name = "CmdClose"
        Me.CmdClose.Size = New System.Drawing.Size(96, 40)
        Me.CmdClose.SupportThemes = False
        Me.CmdClose.TabIndex = 297
        Me.CmdClose.Text = "Close"
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.BackColor2 = System.Drawing.Color.FromArgb(236, 233, 216)
        Appearance12.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Appearance12.ForegroundAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance12.Image = resources.GetObject("Appearance12.Image")
        Appearance12.ImageAlpha = CType(1, Infragistics.Win.Alpha)
        Me.cmdSave.Appearance = Appearance12
        Me.cmdSave.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdSave.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cmdSave.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ImageSize = New System.Drawing.Size(24, 24)
        Me.cmdSave.Location = New System.Drawing.Point(48, 128)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(96, 40)
        Me.cmdSave.SupportThemes = False
        Me.cmdSave.TabIndex = 296
        Me.cmdSave.Text = "Save"
        '
        'frmSettings
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(352, 180)
        Me.Controls.Add(Me.CmdClose)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdFile)
        Me.Controls.Add(Me.txtFile)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.txtWarehouseCode)
        Me.Controls.Add(Me.txtSiteCode)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.txtWarehousePassword)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        CType(Me.txtWarehousePassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSiteCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWarehouseCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
