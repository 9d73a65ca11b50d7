<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormImageP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormImageP))
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LabelAuto = New System.Windows.Forms.Label()
        Me.LabelOnTopActive = New System.Windows.Forms.Label()
        Me.LabelOntop = New System.Windows.Forms.Label()
        Me.LabelNormal = New System.Windows.Forms.Label()
        Me.LabelStretch = New System.Windows.Forms.Label()
        Me.LabelCenter = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LabelZoom = New System.Windows.Forms.Label()
        Me.LabelMode = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(335, 15)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(61, 21)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 28
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'LabelAuto
        '
        Me.LabelAuto.AutoSize = True
        Me.LabelAuto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAuto.ForeColor = System.Drawing.Color.White
        Me.LabelAuto.Location = New System.Drawing.Point(119, 26)
        Me.LabelAuto.Name = "LabelAuto"
        Me.LabelAuto.Size = New System.Drawing.Size(33, 13)
        Me.LabelAuto.TabIndex = 27
        Me.LabelAuto.Text = "Auto"
        '
        'LabelOnTopActive
        '
        Me.LabelOnTopActive.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelOnTopActive.AutoSize = True
        Me.LabelOnTopActive.BackColor = System.Drawing.Color.Black
        Me.LabelOnTopActive.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOnTopActive.ForeColor = System.Drawing.Color.Lime
        Me.LabelOnTopActive.Location = New System.Drawing.Point(412, 10)
        Me.LabelOnTopActive.Name = "LabelOnTopActive"
        Me.LabelOnTopActive.Size = New System.Drawing.Size(48, 13)
        Me.LabelOnTopActive.TabIndex = 26
        Me.LabelOnTopActive.Text = "On Top"
        '
        'LabelOntop
        '
        Me.LabelOntop.AutoSize = True
        Me.LabelOntop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOntop.ForeColor = System.Drawing.Color.LimeGreen
        Me.LabelOntop.Location = New System.Drawing.Point(11, 26)
        Me.LabelOntop.Name = "LabelOntop"
        Me.LabelOntop.Size = New System.Drawing.Size(28, 13)
        Me.LabelOntop.TabIndex = 25
        Me.LabelOntop.Text = "Top"
        '
        'LabelNormal
        '
        Me.LabelNormal.AutoSize = True
        Me.LabelNormal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNormal.ForeColor = System.Drawing.Color.White
        Me.LabelNormal.Location = New System.Drawing.Point(210, 26)
        Me.LabelNormal.Name = "LabelNormal"
        Me.LabelNormal.Size = New System.Drawing.Size(48, 13)
        Me.LabelNormal.TabIndex = 24
        Me.LabelNormal.Text = "Normal"
        '
        'LabelStretch
        '
        Me.LabelStretch.AutoSize = True
        Me.LabelStretch.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStretch.ForeColor = System.Drawing.Color.White
        Me.LabelStretch.Location = New System.Drawing.Point(264, 26)
        Me.LabelStretch.Name = "LabelStretch"
        Me.LabelStretch.Size = New System.Drawing.Size(48, 13)
        Me.LabelStretch.TabIndex = 23
        Me.LabelStretch.Text = "Stretch"
        '
        'LabelCenter
        '
        Me.LabelCenter.AutoSize = True
        Me.LabelCenter.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCenter.ForeColor = System.Drawing.Color.White
        Me.LabelCenter.Location = New System.Drawing.Point(158, 26)
        Me.LabelCenter.Name = "LabelCenter"
        Me.LabelCenter.Size = New System.Drawing.Size(46, 13)
        Me.LabelCenter.TabIndex = 22
        Me.LabelCenter.Text = "Center"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(4, 6)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(440, 258)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'LabelZoom
        '
        Me.LabelZoom.AutoSize = True
        Me.LabelZoom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZoom.ForeColor = System.Drawing.Color.White
        Me.LabelZoom.Location = New System.Drawing.Point(73, 26)
        Me.LabelZoom.Name = "LabelZoom"
        Me.LabelZoom.Size = New System.Drawing.Size(40, 13)
        Me.LabelZoom.TabIndex = 21
        Me.LabelZoom.Text = "Zoom"
        '
        'LabelMode
        '
        Me.LabelMode.AutoSize = True
        Me.LabelMode.BackColor = System.Drawing.Color.Black
        Me.LabelMode.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMode.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelMode.Location = New System.Drawing.Point(9, 10)
        Me.LabelMode.Name = "LabelMode"
        Me.LabelMode.Size = New System.Drawing.Size(169, 13)
        Me.LabelMode.TabIndex = 20
        Me.LabelMode.Text = "Picture mode set to autosize"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(12, 42)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(448, 264)
        Me.Panel1.TabIndex = 19
        Me.Panel1.Visible = False
        '
        'FormImageP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(469, 316)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.LabelAuto)
        Me.Controls.Add(Me.LabelOnTopActive)
        Me.Controls.Add(Me.LabelOntop)
        Me.Controls.Add(Me.LabelNormal)
        Me.Controls.Add(Me.LabelStretch)
        Me.Controls.Add(Me.LabelCenter)
        Me.Controls.Add(Me.LabelZoom)
        Me.Controls.Add(Me.LabelMode)
        Me.Controls.Add(Me.Panel1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "ImageFormPos", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = My.MySettings.Default.ImageFormPos
        Me.Name = "FormImageP"
        Me.Text = "AstroP-RN"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelAuto As System.Windows.Forms.Label
    Friend WithEvents LabelOnTopActive As System.Windows.Forms.Label
    Friend WithEvents LabelOntop As System.Windows.Forms.Label
    Friend WithEvents LabelNormal As System.Windows.Forms.Label
    Friend WithEvents LabelStretch As System.Windows.Forms.Label
    Friend WithEvents LabelCenter As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelZoom As System.Windows.Forms.Label
    Friend WithEvents LabelMode As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
