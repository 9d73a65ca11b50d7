<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormHistOut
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
        Me.ListBoxHist = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'ListBoxHist
        '
        Me.ListBoxHist.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBoxHist.BackColor = System.Drawing.SystemColors.Control
        Me.ListBoxHist.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBoxHist.FormattingEnabled = True
        Me.ListBoxHist.Location = New System.Drawing.Point(2, 2)
        Me.ListBoxHist.Name = "ListBoxHist"
        Me.ListBoxHist.Size = New System.Drawing.Size(327, 260)
        Me.ListBoxHist.TabIndex = 0
        '
        'FormHistOut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(331, 262)
        Me.Controls.Add(Me.ListBoxHist)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "HistOutPos", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Location = My.MySettings.Default.HistOutPos
        Me.Name = "FormHistOut"
        Me.Text = "Output Folder History"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBoxHist As System.Windows.Forms.ListBox
End Class
