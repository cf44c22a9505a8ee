<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.game = New GTA_San_Andreas_Mod_Installer.Ambiance_Label()
        Me.Ambiance_Label2 = New GTA_San_Andreas_Mod_Installer.Ambiance_Label()
        Me.Ambiance_Button_11 = New GTA_San_Andreas_Mod_Installer.Ambiance_Button_1()
        Me.modName = New GTA_San_Andreas_Mod_Installer.Ambiance_Label()
        Me.Ambiance_Label5 = New GTA_San_Andreas_Mod_Installer.Ambiance_Label()
        Me.path2 = New GTA_San_Andreas_Mod_Installer.Ambiance_Label()
        Me.Ambiance_Label3 = New GTA_San_Andreas_Mod_Installer.Ambiance_Label()
        Me.path1 = New GTA_San_Andreas_Mod_Installer.Ambiance_Label()
        Me.Ambiance_Label1 = New GTA_San_Andreas_Mod_Installer.Ambiance_Label()
        Me.modPath = New GTA_San_Andreas_Mod_Installer.Ambiance_Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.game)
        Me.GroupBox1.Controls.Add(Me.Ambiance_Label2)
        Me.GroupBox1.Controls.Add(Me.Ambiance_Button_11)
        Me.GroupBox1.Controls.Add(Me.modName)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.Ambiance_Label5)
        Me.GroupBox1.Controls.Add(Me.path2)
        Me.GroupBox1.Controls.Add(Me.Ambiance_Label3)
        Me.GroupBox1.Controls.Add(Me.path1)
        Me.GroupBox1.Controls.Add(Me.Ambiance_Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(273, 112)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(402, 330)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(272, 19)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(123, 105)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 8
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(-21, 22)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(365, 440)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(205, 31)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(498, 94)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        '
        'game
        '
        Me.game.BackColor = System.Drawing.Color.Transparent
        Me.game.Cursor = System.Windows.Forms.Cursors.Hand
        Me.game.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "game", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.game.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.game.ForeColor = System.Drawing.Color.White
        Me.game.Location = New System.Drawing.Point(128, 243)
        Me.game.Name = "game"
        Me.game.Size = New System.Drawing.Size(267, 21)
        Me.game.TabIndex = 10
        Me.game.Text = My.MySettings.Default.game
        '
        'Ambiance_Label2
        '
        Me.Ambiance_Label2.AutoSize = True
        Me.Ambiance_Label2.BackColor = System.Drawing.Color.Transparent
        Me.Ambiance_Label2.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ambiance_Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Ambiance_Label2.Location = New System.Drawing.Point(16, 239)
        Me.Ambiance_Label2.Name = "Ambiance_Label2"
        Me.Ambiance_Label2.Size = New System.Drawing.Size(65, 25)
        Me.Ambiance_Label2.TabIndex = 9
        Me.Ambiance_Label2.Text = "Game:"
        '
        'Ambiance_Button_11
        '
        Me.Ambiance_Button_11.BackColor = System.Drawing.Color.Transparent
        Me.Ambiance_Button_11.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Ambiance_Button_11.Image = Nothing
        Me.Ambiance_Button_11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Ambiance_Button_11.Location = New System.Drawing.Point(89, 282)
        Me.Ambiance_Button_11.Name = "Ambiance_Button_11"
        Me.Ambiance_Button_11.Size = New System.Drawing.Size(258, 29)
        Me.Ambiance_Button_11.TabIndex = 7
        Me.Ambiance_Button_11.Text = "Install MOD"
        Me.Ambiance_Button_11.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'modName
        '
        Me.modName.BackColor = System.Drawing.Color.Transparent
        Me.modName.Cursor = System.Windows.Forms.Cursors.Hand
        Me.modName.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.modName.ForeColor = System.Drawing.Color.White
        Me.modName.Location = New System.Drawing.Point(128, 212)
        Me.modName.Name = "modName"
        Me.modName.Size = New System.Drawing.Size(267, 21)
        Me.modName.TabIndex = 6
        Me.modName.Text = "(Click to Select MOD)"
        '
        'Ambiance_Label5
        '
        Me.Ambiance_Label5.AutoSize = True
        Me.Ambiance_Label5.BackColor = System.Drawing.Color.Transparent
        Me.Ambiance_Label5.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ambiance_Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Ambiance_Label5.Location = New System.Drawing.Point(16, 210)
        Me.Ambiance_Label5.Name = "Ambiance_Label5"
        Me.Ambiance_Label5.Size = New System.Drawing.Size(115, 25)
        Me.Ambiance_Label5.TabIndex = 5
        Me.Ambiance_Label5.Text = "Install MOD:"
        '
        'path2
        '
        Me.path2.AutoEllipsis = True
        Me.path2.BackColor = System.Drawing.Color.Transparent
        Me.path2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.path2.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "path2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.path2.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.path2.ForeColor = System.Drawing.Color.White
        Me.path2.Location = New System.Drawing.Point(17, 151)
        Me.path2.Name = "path2"
        Me.path2.Size = New System.Drawing.Size(367, 47)
        Me.path2.TabIndex = 4
        Me.path2.Text = My.MySettings.Default.path2
        '
        'Ambiance_Label3
        '
        Me.Ambiance_Label3.AutoSize = True
        Me.Ambiance_Label3.BackColor = System.Drawing.Color.Transparent
        Me.Ambiance_Label3.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ambiance_Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Ambiance_Label3.Location = New System.Drawing.Point(15, 126)
        Me.Ambiance_Label3.Name = "Ambiance_Label3"
        Me.Ambiance_Label3.Size = New System.Drawing.Size(219, 25)
        Me.Ambiance_Label3.TabIndex = 3
        Me.Ambiance_Label3.Text = "GTA San Andreas Folder:"
        '
        'path1
        '
        Me.path1.AutoEllipsis = True
        Me.path1.BackColor = System.Drawing.Color.Transparent
        Me.path1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.path1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "path", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.path1.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.path1.ForeColor = System.Drawing.Color.White
        Me.path1.Location = New System.Drawing.Point(16, 65)
        Me.path1.Name = "path1"
        Me.path1.Size = New System.Drawing.Size(250, 59)
        Me.path1.TabIndex = 1
        Me.path1.Text = My.MySettings.Default.path
        '
        'Ambiance_Label1
        '
        Me.Ambiance_Label1.AutoSize = True
        Me.Ambiance_Label1.BackColor = System.Drawing.Color.Transparent
        Me.Ambiance_Label1.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ambiance_Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Ambiance_Label1.Location = New System.Drawing.Point(16, 41)
        Me.Ambiance_Label1.Name = "Ambiance_Label1"
        Me.Ambiance_Label1.Size = New System.Drawing.Size(112, 25)
        Me.Ambiance_Label1.TabIndex = 0
        Me.Ambiance_Label1.Text = "Cleo Folder:"
        '
        'modPath
        '
        Me.modPath.AutoSize = True
        Me.modPath.BackColor = System.Drawing.Color.Transparent
        Me.modPath.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.modPath.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.modPath.Location = New System.Drawing.Point(336, 71)
        Me.modPath.Name = "modPath"
        Me.modPath.Size = New System.Drawing.Size(115, 25)
        Me.modPath.TabIndex = 9
        Me.modPath.Text = "Install MOD:"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(4, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(690, 455)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.modPath)
        Me.Controls.Add(Me.PictureBox1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GTA San Andreas: Mod Installer v1.1 - [JOHN SMITH]"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Ambiance_Label3 As GTA_San_Andreas_Mod_Installer.Ambiance_Label
    Friend WithEvents path1 As GTA_San_Andreas_Mod_Installer.Ambiance_Label
    Friend WithEvents Ambiance_Label1 As GTA_San_Andreas_Mod_Installer.Ambiance_Label
    Friend WithEvents Ambiance_Button_11 As GTA_San_Andreas_Mod_Installer.Ambiance_Button_1
    Friend WithEvents modName As GTA_San_Andreas_Mod_Installer.Ambiance_Label
    Friend WithEvents Ambiance_Label5 As GTA_San_Andreas_Mod_Installer.Ambiance_Label
    Friend WithEvents path2 As GTA_San_Andreas_Mod_Installer.Ambiance_Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents modPath As GTA_San_Andreas_Mod_Installer.Ambiance_Label
    Friend WithEvents game As GTA_San_Andreas_Mod_Installer.Ambiance_Label
    Friend WithEvents Ambiance_Label2 As GTA_San_Andreas_Mod_Installer.Ambiance_Label

End Class
