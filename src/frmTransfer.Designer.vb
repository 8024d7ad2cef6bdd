#Region " frmTransfer "

Partial Public Class frmTransfer
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents timAnimate As System.Windows.Forms.Timer
    Friend WithEvents picWarehouse As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents picFile As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents picClient As Infragistics.Win.UltraWinEditors.UltraPictureBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTransfer))
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.picWarehouse = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.picFile = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.picClient = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.timAnimate = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'UltraLabel2
        '
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Appearance7.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.UltraLabel2.Appearance = Appearance7
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.UltraLabel2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(416, 216)
        Me.UltraLabel2.TabIndex = 3
        '
        'picWarehouse
        '
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Appearance8.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.picWarehouse.Appearance = Appearance8
        Me.picWarehouse.BorderShadowColor = System.Drawing.Color.Empty
        Me.picWarehouse.Image = resources.GetObject("picWarehouse.Image")
        Me.picWarehouse.Location = New System.Drawing.Point(256, 40)
        Me.picWarehouse.Name = "picWarehouse"
        Me.picWarehouse.Size = New System.Drawing.Size(72, 56)
        Me.picWarehouse.TabIndex = 4
        '
        'picFile
        '
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.picFile.Appearance = Appearance9
        Me.picFile.BorderShadowColor = System.Drawing.Color.Empty
        Me.picFile.Image = resources.GetObject("picFile.Image")
        Me.picFile.Location = New System.Drawing.Point(96, 56)
        Me.picFile.Name = "picFile"
        Me.picFile.Size = New System.Drawing.Size(32, 32)
        Me.picFile.TabIndex = 5
        '
        'picClient
        '
        Appearance10.BackColor = System.Drawing.Color.White
        Appearance10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.picClient.Appearance = Appearance10
        Me.picClient.BorderShadowColor = System.Drawing.Color.Empty
        Me.picClient.Image = resources.GetObject("picClient.Image")
        Me.picClient.Location = New System.Drawing.Point(40, 40)
        Me.picClient.Name = "picClient"
        Me.picClient.Size = New System.Drawing.Size(48, 56)
        Me.picClient.TabIndex = 6
        '
        'timAnimate
        '
        '
        'frmTransfer
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(354, 134)
        Me.Controls.Add(Me.picClient)
        Me.Controls.Add(Me.picFile)
        Me.Controls.Add(Me.picWarehouse)
        Me.Controls.Add(Me.UltraLabel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTransfer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transfer in Progress"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class

#End Region
