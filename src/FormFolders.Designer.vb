<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFolders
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
        Me.ListBoxFolders = New System.Windows.Forms.ListBox
        Me.ButtonClear = New System.Windows.Forms.Button
        Me.ButtonRemove = New System.Windows.Forms.Button
        Me.ButtonSave = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ListBoxFolders
        '
        Me.ListBoxFolders.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBoxFolders.BackColor = System.Drawing.SystemColors.Control
        Me.ListBoxFolders.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBoxFolders.FormattingEnabled = True
        Me.ListBoxFolders.Location = New System.Drawing.Point(2, 28)
        Me.ListBoxFolders.Name = "ListBoxFolders"
        Me.ListBoxFolders.Size = New System.Drawing.Size(329, 234)
        Me.ListBoxFolders.TabIndex = 0
        '
        'ButtonClear
        '
        Me.ButtonClear.Location = New System.Drawing.Point(139, 2)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(91, 23)
        Me.ButtonClear.TabIndex = 1
        Me.ButtonClear.Text = "Remove all"
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'ButtonRemove
        '
        Me.ButtonRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonRemove.Location = New System.Drawing.Point(2, 2)
        Me.ButtonRemove.Name = "ButtonRemove"
        Me.ButtonRemove.Size = New System.Drawing.Size(131, 23)
        Me.ButtonRemove.TabIndex = 2
        Me.ButtonRemove.Text = "Remove selected"
        Me.ButtonRemove.UseVisualStyleBackColor = True
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(240, 2)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(79, 23)
        Me.ButtonSave.TabIndex = 3
        Me.ButtonSave.Text = "Add"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'FormFolders
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(331, 263)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonRemove)
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.ListBoxFolders)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "FoldersPos", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Location = My.MySettings.Default.FoldersPos
        Me.Name = "FormFolders"
        Me.Text = "Saved Input & Output Folder Pairs"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBoxFolders As System.Windows.Forms.ListBox
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
    Friend WithEvents ButtonRemove As System.Windows.Forms.Button
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
End Class
