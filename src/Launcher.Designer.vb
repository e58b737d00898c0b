<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Launcher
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Launcher))
        Me.ResBox = New System.Windows.Forms.ComboBox()
        Me.Res = New System.Windows.Forms.Label()
        Me.FullCheck = New System.Windows.Forms.CheckBox()
        Me.Full = New System.Windows.Forms.Label()
        Me.Launch = New System.Windows.Forms.Button()
        Me.ResTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Effects = New System.Windows.Forms.Label()
        Me.EffectsCheck = New System.Windows.Forms.CheckBox()
        Me.Rays = New System.Windows.Forms.Label()
        Me.Wind = New System.Windows.Forms.Label()
        Me.RaysCheck = New System.Windows.Forms.CheckBox()
        Me.WindCheck = New System.Windows.Forms.CheckBox()
        Me.WindRes = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'ResBox
        '
        Me.ResBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ResBox.FormattingEnabled = True
        Me.ResBox.Items.AddRange(New Object() {"1920x1200", "1920x1080", "1366x768", "1280x1024", "1024x768", "800x600"})
        Me.ResBox.Location = New System.Drawing.Point(146, 25)
        Me.ResBox.Name = "ResBox"
        Me.ResBox.Size = New System.Drawing.Size(121, 21)
        Me.ResBox.TabIndex = 0
        Me.ResTip.SetToolTip(Me.ResBox, "If your resolution isn't shown,please type it in WidthxHeight format!")
        '
        'Res
        '
        Me.Res.AutoSize = True
        Me.Res.BackColor = System.Drawing.Color.Transparent
        Me.Res.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Res.Location = New System.Drawing.Point(31, 30)
        Me.Res.Name = "Res"
        Me.Res.Size = New System.Drawing.Size(84, 16)
        Me.Res.TabIndex = 1
        Me.Res.Text = "Resolution"
        '
        'FullCheck
        '
        Me.FullCheck.AutoSize = True
        Me.FullCheck.Location = New System.Drawing.Point(146, 53)
        Me.FullCheck.Name = "FullCheck"
        Me.FullCheck.Size = New System.Drawing.Size(15, 14)
        Me.FullCheck.TabIndex = 2
        Me.FullCheck.UseVisualStyleBackColor = True
        '
        'Full
        '
        Me.Full.AutoSize = True
        Me.Full.BackColor = System.Drawing.Color.Transparent
        Me.Full.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Full.Location = New System.Drawing.Point(31, 51)
        Me.Full.Name = "Full"
        Me.Full.Size = New System.Drawing.Size(83, 16)
        Me.Full.TabIndex = 3
        Me.Full.Text = "Fullscreen"
        '
        'Launch
        '
        Me.Launch.Location = New System.Drawing.Point(119, 133)
        Me.Launch.Name = "Launch"
        Me.Launch.Size = New System.Drawing.Size(75, 23)
        Me.Launch.TabIndex = 5
        Me.Launch.Text = "Launch"
        Me.Launch.UseVisualStyleBackColor = True
        '
        'Effects
        '
        Me.Effects.AutoSize = True
        Me.Effects.BackColor = System.Drawing.Color.Transparent
        Me.Effects.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Effects.Location = New System.Drawing.Point(31, 79)
        Me.Effects.Name = "Effects"
        Me.Effects.Size = New System.Drawing.Size(58, 16)
        Me.Effects.TabIndex = 6
        Me.Effects.Text = "Effects"
        '
        'EffectsCheck
        '
        Me.EffectsCheck.AutoSize = True
        Me.EffectsCheck.Location = New System.Drawing.Point(146, 81)
        Me.EffectsCheck.Name = "EffectsCheck"
        Me.EffectsCheck.Size = New System.Drawing.Size(15, 14)
        Me.EffectsCheck.TabIndex = 7
        Me.EffectsCheck.UseVisualStyleBackColor = True
        '
        'Rays
        '
        Me.Rays.AutoSize = True
        Me.Rays.BackColor = System.Drawing.Color.Transparent
        Me.Rays.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rays.Location = New System.Drawing.Point(44, 95)
        Me.Rays.Name = "Rays"
        Me.Rays.Size = New System.Drawing.Size(83, 16)
        Me.Rays.TabIndex = 8
        Me.Rays.Text = "Light Rays"
        '
        'Wind
        '
        Me.Wind.AutoSize = True
        Me.Wind.BackColor = System.Drawing.Color.Transparent
        Me.Wind.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wind.Location = New System.Drawing.Point(44, 111)
        Me.Wind.Name = "Wind"
        Me.Wind.Size = New System.Drawing.Size(44, 16)
        Me.Wind.TabIndex = 9
        Me.Wind.Text = "Wind"
        '
        'RaysCheck
        '
        Me.RaysCheck.AutoSize = True
        Me.RaysCheck.Location = New System.Drawing.Point(146, 97)
        Me.RaysCheck.Name = "RaysCheck"
        Me.RaysCheck.Size = New System.Drawing.Size(15, 14)
        Me.RaysCheck.TabIndex = 10
        Me.RaysCheck.UseVisualStyleBackColor = True
        '
        'WindCheck
        '
        Me.WindCheck.AutoSize = True
        Me.WindCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.WindCheck.Location = New System.Drawing.Point(146, 113)
        Me.WindCheck.Name = "WindCheck"
        Me.WindCheck.Size = New System.Drawing.Size(15, 14)
        Me.WindCheck.TabIndex = 11
        Me.WindCheck.UseVisualStyleBackColor = True
        '
        'WindRes
        '
        Me.WindRes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WindRes.FormattingEnabled = True
        Me.WindRes.Items.AddRange(New Object() {"Low", "High"})
        Me.WindRes.Location = New System.Drawing.Point(200, 111)
        Me.WindRes.Name = "WindRes"
        Me.WindRes.Size = New System.Drawing.Size(67, 21)
        Me.WindRes.TabIndex = 12
        '
        'Launcher
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(313, 216)
        Me.Controls.Add(Me.WindRes)
        Me.Controls.Add(Me.WindCheck)
        Me.Controls.Add(Me.RaysCheck)
        Me.Controls.Add(Me.Wind)
        Me.Controls.Add(Me.Rays)
        Me.Controls.Add(Me.EffectsCheck)
        Me.Controls.Add(Me.Effects)
        Me.Controls.Add(Me.Launch)
        Me.Controls.Add(Me.Full)
        Me.Controls.Add(Me.FullCheck)
        Me.Controls.Add(Me.Res)
        Me.Controls.Add(Me.ResBox)
        Me.DoubleBuffered = True
        Me.MaximizeBox = False
        Me.Name = "Launcher"
        Me.Text = "Cubicle Launcher"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ResBox As System.Windows.Forms.ComboBox
    Friend WithEvents Res As System.Windows.Forms.Label
    Friend WithEvents FullCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Full As System.Windows.Forms.Label
    Friend WithEvents Launch As System.Windows.Forms.Button
    Friend WithEvents ResTip As System.Windows.Forms.ToolTip
    Friend WithEvents Effects As System.Windows.Forms.Label
    Friend WithEvents EffectsCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Rays As System.Windows.Forms.Label
    Friend WithEvents Wind As System.Windows.Forms.Label
    Friend WithEvents RaysCheck As System.Windows.Forms.CheckBox
    Friend WithEvents WindCheck As System.Windows.Forms.CheckBox
    Friend WithEvents WindRes As System.Windows.Forms.ComboBox

End Class
