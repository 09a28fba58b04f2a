<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.ResolutionBox = New System.Windows.Forms.ComboBox
        Me.vSyncBox = New System.Windows.Forms.ComboBox
        Me.FullScreenBox = New System.Windows.Forms.ComboBox
        Me.FrameRateBox = New System.Windows.Forms.ComboBox
        Me.TextureBox = New System.Windows.Forms.ComboBox
        Me.AABox = New System.Windows.Forms.ComboBox
        Me.AnisoBox = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.ViewBox = New System.Windows.Forms.ComboBox
        Me.CloudsBox = New System.Windows.Forms.ComboBox
        Me.ParticlesBox = New System.Windows.Forms.ComboBox
        Me.ModelsBox = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.SaveButton = New System.Windows.Forms.Button
        Me.SaveAndLaunchButton = New System.Windows.Forms.Button
        Me.DiscardAndLaunchButton = New System.Windows.Forms.Button
        Me.CloseButton = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ResolutionDataSetBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LowPresetButton = New System.Windows.Forms.Button
        Me.MediumPresetButton = New System.Windows.Forms.Button
        Me.HighPresetButton = New System.Windows.Forms.Button
        Me.VeryHighPresetButton = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.CompressBox = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.ShaderBox = New System.Windows.Forms.ComboBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResolutionDataSetBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(61, 92)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Resolution"
        '
        'ResolutionBox
        '
        Me.ResolutionBox.FormattingEnabled = True
        Me.ResolutionBox.Items.AddRange(New Object() {"640x480", "800x600", "1024x768", "1152x864", "1280x960", "1280x1024", "1600x1200", "1024x600", "1280x720", "1280x768", "1280x800", "1360x768", "1366x768", "1440x900", "1600x900", "1680x1050", "1920x1080", "1920x1200", "2048x1152", "2560x1600"})
        Me.ResolutionBox.Location = New System.Drawing.Point(124, 89)
        Me.ResolutionBox.MaxDropDownItems = 17
        Me.ResolutionBox.Name = "ResolutionBox"
        Me.ResolutionBox.Size = New System.Drawing.Size(121, 21)
        Me.ResolutionBox.TabIndex = 1
        Me.ResolutionBox.Text = "1024x768"
        '
        'vSyncBox
        '
        Me.vSyncBox.FormattingEnabled = True
        Me.vSyncBox.Items.AddRange(New Object() {"Default", "Yes", "No"})
        Me.vSyncBox.Location = New System.Drawing.Point(124, 116)
        Me.vSyncBox.Name = "vSyncBox"
        Me.vSyncBox.Size = New System.Drawing.Size(121, 21)
        Me.vSyncBox.TabIndex = 3
        Me.vSyncBox.Text = "Default"
        '
        'FullScreenBox
        '
        Me.FullScreenBox.FormattingEnabled = True
        Me.FullScreenBox.Items.AddRange(New Object() {"Yes", "No"})
        Me.FullScreenBox.Location = New System.Drawing.Point(124, 143)
        Me.FullScreenBox.Name = "FullScreenBox"
        Me.FullScreenBox.Size = New System.Drawing.Size(121, 21)
        Me.FullScreenBox.TabIndex = 4
        Me.FullScreenBox.Text = "Yes"
        '
        'FrameRateBox
        '
        Me.FrameRateBox.FormattingEnabled = True
        Me.FrameRateBox.Items.AddRange(New Object() {"unlocked", "60", "30"})
        Me.FrameRateBox.Location = New System.Drawing.Point(124, 170)
        Me.FrameRateBox.Name = "FrameRateBox"
        Me.FrameRateBox.Size = New System.Drawing.Size(121, 21)
        Me.FrameRateBox.TabIndex = 5
        Me.FrameRateBox.Text = "60"
        '
        'TextureBox
        '
        Me.TextureBox.FormattingEnabled = True
        Me.TextureBox.Items.AddRange(New Object() {"VeryHigh", "High", "Medium", "Low"})
        Me.TextureBox.Location = New System.Drawing.Point(370, 89)
        Me.TextureBox.Name = "TextureBox"
        Me.TextureBox.Size = New System.Drawing.Size(121, 21)
        Me.TextureBox.TabIndex = 6
        Me.TextureBox.Text = "VeryHigh"
        '
        'AABox
        '
        Me.AABox.FormattingEnabled = True
        Me.AABox.Items.AddRange(New Object() {"Off", "2", "4", "8"})
        Me.AABox.Location = New System.Drawing.Point(124, 198)
        Me.AABox.Name = "AABox"
        Me.AABox.Size = New System.Drawing.Size(121, 21)
        Me.AABox.TabIndex = 7
        Me.AABox.Text = "Off"
        '
        'AnisoBox
        '
        Me.AnisoBox.FormattingEnabled = True
        Me.AnisoBox.Items.AddRange(New Object() {"Off", "2", "4", "8", "16"})
        Me.AnisoBox.Location = New System.Drawing.Point(124, 225)
        Me.AnisoBox.Name = "AnisoBox"
        Me.AnisoBox.Size = New System.Drawing.Size(121, 21)
        Me.AnisoBox.TabIndex = 8
        Me.AnisoBox.Text = "Off"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(81, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "vSync"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(61, 146)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "FullScreen"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(59, 173)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "FrameRate"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(291, 92)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Texture Detail"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(57, 201)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "AntiAliasing"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 228)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Anisotropic Filtering"
        '
        'ViewBox
        '
        Me.ViewBox.FormattingEnabled = True
        Me.ViewBox.Items.AddRange(New Object() {"VeryHigh", "High", "Medium", "Low"})
        Me.ViewBox.Location = New System.Drawing.Point(370, 117)
        Me.ViewBox.Name = "ViewBox"
        Me.ViewBox.Size = New System.Drawing.Size(121, 21)
        Me.ViewBox.TabIndex = 15
        Me.ViewBox.Text = "High"
        '
        'CloudsBox
        '
        Me.CloudsBox.FormattingEnabled = True
        Me.CloudsBox.Items.AddRange(New Object() {"MovingHigh", "MovingLow", "Static", "Off"})
        Me.CloudsBox.Location = New System.Drawing.Point(370, 144)
        Me.CloudsBox.Name = "CloudsBox"
        Me.CloudsBox.Size = New System.Drawing.Size(121, 21)
        Me.CloudsBox.TabIndex = 16
        Me.CloudsBox.Text = "MovingHigh"
        '
        'ParticlesBox
        '
        Me.ParticlesBox.FormattingEnabled = True
        Me.ParticlesBox.Items.AddRange(New Object() {"VeryHigh", "High", "Medium", "Low"})
        Me.ParticlesBox.Location = New System.Drawing.Point(370, 171)
        Me.ParticlesBox.Name = "ParticlesBox"
        Me.ParticlesBox.Size = New System.Drawing.Size(121, 21)
        Me.ParticlesBox.TabIndex = 17
        Me.ParticlesBox.Text = "High"
        '
        'ModelsBox
        '
        Me.ModelsBox.FormattingEnabled = True
        Me.ModelsBox.Items.AddRange(New Object() {"Detailed", "Simple"})
        Me.ModelsBox.Location = New System.Drawing.Point(370, 198)
        Me.ModelsBox.Name = "ModelsBox"
        Me.ModelsBox.Size = New System.Drawing.Size(121, 21)
        Me.ModelsBox.TabIndex = 18
        Me.ModelsBox.Text = "Detailed"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(289, 120)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 13)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "View Distance"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(325, 147)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 13)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Clouds"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(317, 174)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(47, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Particles"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(323, 201)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 13)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "Models"
        '
        'SaveButton
        '
        Me.SaveButton.Location = New System.Drawing.Point(133, 340)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(63, 23)
        Me.SaveButton.TabIndex = 25
        Me.SaveButton.Text = "Save"
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'SaveAndLaunchButton
        '
        Me.SaveAndLaunchButton.Location = New System.Drawing.Point(202, 340)
        Me.SaveAndLaunchButton.Name = "SaveAndLaunchButton"
        Me.SaveAndLaunchButton.Size = New System.Drawing.Size(251, 52)
        Me.SaveAndLaunchButton.TabIndex = 26
        Me.SaveAndLaunchButton.Text = "Save and Launch"
        Me.SaveAndLaunchButton.UseVisualStyleBackColor = True
        '
        'DiscardAndLaunchButton
        '
        Me.DiscardAndLaunchButton.Location = New System.Drawing.Point(70, 369)
        Me.DiscardAndLaunchButton.Name = "DiscardAndLaunchButton"
        Me.DiscardAndLaunchButton.Size = New System.Drawing.Size(126, 23)
        Me.DiscardAndLaunchButton.TabIndex = 27
        Me.DiscardAndLaunchButton.Text = "Discard and Launch"
        Me.DiscardAndLaunchButton.UseVisualStyleBackColor = True
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(70, 340)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(57, 23)
        Me.CloseButton.TabIndex = 28
        Me.CloseButton.Text = "Close"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.MiniTitle1
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(527, 76)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'LowPresetButton
        '
        Me.LowPresetButton.Location = New System.Drawing.Point(3, 3)
        Me.LowPresetButton.Name = "LowPresetButton"
        Me.LowPresetButton.Size = New System.Drawing.Size(75, 23)
        Me.LowPresetButton.TabIndex = 30
        Me.LowPresetButton.Text = "Low"
        Me.LowPresetButton.UseVisualStyleBackColor = True
        '
        'MediumPresetButton
        '
        Me.MediumPresetButton.Location = New System.Drawing.Point(84, 3)
        Me.MediumPresetButton.Name = "MediumPresetButton"
        Me.MediumPresetButton.Size = New System.Drawing.Size(75, 23)
        Me.MediumPresetButton.TabIndex = 31
        Me.MediumPresetButton.Text = "Medium"
        Me.MediumPresetButton.UseVisualStyleBackColor = True
        '
        'HighPresetButton
        '
        Me.HighPresetButton.Location = New System.Drawing.Point(165, 3)
        Me.HighPresetButton.Name = "HighPresetButton"
        Me.HighPresetButton.Size = New System.Drawing.Size(75, 23)
        Me.HighPresetButton.TabIndex = 32
        Me.HighPresetButton.Text = "High"
        Me.HighPresetButton.UseVisualStyleBackColor = True
        '
        'VeryHighPresetButton
        '
        Me.VeryHighPresetButton.Location = New System.Drawing.Point(246, 3)
        Me.VeryHighPresetButton.Name = "VeryHighPresetButton"
        Me.VeryHighPresetButton.Size = New System.Drawing.Size(75, 23)
        Me.VeryHighPresetButton.TabIndex = 33
        Me.VeryHighPresetButton.Text = "VeryHigh"
        Me.VeryHighPresetButton.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(131, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "Detail Presets"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.LowPresetButton)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.MediumPresetButton)
        Me.Panel1.Controls.Add(Me.VeryHighPresetButton)
        Me.Panel1.Controls.Add(Me.HighPresetButton)
        Me.Panel1.Location = New System.Drawing.Point(101, 289)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(324, 45)
        Me.Panel1.TabIndex = 35
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(258, 228)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(106, 13)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "Texture Compression"
        '
        'CompressBox
        '
        Me.CompressBox.FormattingEnabled = True
        Me.CompressBox.Items.AddRange(New Object() {"On", "Off"})
        Me.CompressBox.Location = New System.Drawing.Point(370, 225)
        Me.CompressBox.Name = "CompressBox"
        Me.CompressBox.Size = New System.Drawing.Size(121, 21)
        Me.CompressBox.TabIndex = 36
        Me.CompressBox.Text = "On"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(318, 255)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(46, 13)
        Me.Label14.TabIndex = 39
        Me.Label14.Text = "Shaders"
        '
        'ShaderBox
        '
        Me.ShaderBox.FormattingEnabled = True
        Me.ShaderBox.Items.AddRange(New Object() {"On", "Off"})
        Me.ShaderBox.Location = New System.Drawing.Point(370, 252)
        Me.ShaderBox.Name = "ShaderBox"
        Me.ShaderBox.Size = New System.Drawing.Size(121, 21)
        Me.ShaderBox.TabIndex = 38
        Me.ShaderBox.Text = "On"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(527, 402)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.ShaderBox)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.CompressBox)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.DiscardAndLaunchButton)
        Me.Controls.Add(Me.SaveAndLaunchButton)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.ModelsBox)
        Me.Controls.Add(Me.ParticlesBox)
        Me.Controls.Add(Me.CloudsBox)
        Me.Controls.Add(Me.ViewBox)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.AnisoBox)
        Me.Controls.Add(Me.AABox)
        Me.Controls.Add(Me.TextureBox)
        Me.Controls.Add(Me.FrameRateBox)
        Me.Controls.Add(Me.FullScreenBox)
        Me.Controls.Add(Me.vSyncBox)
        Me.Controls.Add(Me.ResolutionBox)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.Text = "Blastzone2 Configuration"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResolutionDataSetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ResolutionBox As System.Windows.Forms.ComboBox
    Friend WithEvents vSyncBox As System.Windows.Forms.ComboBox
    Friend WithEvents FullScreenBox As System.Windows.Forms.ComboBox
    Friend WithEvents FrameRateBox As System.Windows.Forms.ComboBox
    Friend WithEvents TextureBox As System.Windows.Forms.ComboBox
    Friend WithEvents AABox As System.Windows.Forms.ComboBox
    Friend WithEvents AnisoBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ViewBox As System.Windows.Forms.ComboBox
    Friend WithEvents CloudsBox As System.Windows.Forms.ComboBox
    Friend WithEvents ParticlesBox As System.Windows.Forms.ComboBox
    Friend WithEvents ModelsBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ResolutionDataSetBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents SaveAndLaunchButton As System.Windows.Forms.Button
    Friend WithEvents DiscardAndLaunchButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LowPresetButton As System.Windows.Forms.Button
    Friend WithEvents MediumPresetButton As System.Windows.Forms.Button
    Friend WithEvents HighPresetButton As System.Windows.Forms.Button
    Friend WithEvents VeryHighPresetButton As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CompressBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ShaderBox As System.Windows.Forms.ComboBox

End Class
