''' <summary>
''' A picture viewer window that restores its size, picture display mode and always-on-top state
''' from FormMain when it loads, and writes them back when it closes. Clicking a mode label changes
''' PictureBox2's size mode and the status text in LabelMode. AutoSize is the one mode that shows
''' Panel1 and hides PictureBox2. In every other mode PictureBox2 covers Panel1's area.
''' Left-clicking the picture moves FormMain's DataGridView1 current row forward or back, depending
''' on which half of the window was clicked.
''' </summary>
Public Class FormImageP
    ''' <summary>
    ''' Status texts shown in LabelMode, one for each of the five PictureBoxSizeMode values.
    ''' </summary>
    Private PMauto As String = "Picture mode set to autosize"
    Private PMzoom As String = "Picture mode set to zoom"
    Private PMcenter As String = "Picture mode set to center"
    Private PMnormal As String = "Picture mode set to normal"
    Private PMstretch As String = "Picture mode set to stretch"

    Private Sub FormImageP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The saved size is applied only when the stored height is above 100, so an unset or zero
        ' value keeps the designer size.
        If My.Forms.FormMain.ImageFormHeight > 100 Then
            Me.Width = My.Forms.FormMain.ImageFormWidth
            Me.Height = My.Forms.FormMain.ImageFormHeight
        End If
        ' PictureBox2 is laid exactly over Panel1 so both occupy the same area, and only
        ' visibility decides which one shows.
        PictureBox2.Left = Panel1.Left
        PictureBox2.Top = Panel1.Top
        PictureBox2.Width = Panel1.Width
        PictureBox2.Height = Panel1.Height
        PictureBox2.SizeMode = My.Forms.FormMain.PicStyle
        PictureBox2.BorderStyle = BorderStyle.None
        ' All five size modes are covered. Only AutoSize shows Panel1, so PictureBox2 receives no
        ' mouse clicks in that mode.
        Select Case PictureBox2.SizeMode
            Case PictureBoxSizeMode.Zoom
                LabelMode.Text = PMzoom
                Panel1.Visible = False
                PictureBox2.Visible = True
            Case PictureBoxSizeMode.CenterImage
                LabelMode.Text = PMcenter
                Panel1.Visible = False
                PictureBox2.Visible = True
            Case PictureBoxSizeMode.Normal
                LabelMode.Text = PMnormal
                Panel1.Visible = False
                PictureBox2.Visible = True
            Case PictureBoxSizeMode.StretchImage
                LabelMode.Text = PMstretch
                Panel1.Visible = False
                PictureBox2.Visible = True
            Case PictureBoxSizeMode.AutoSize
                LabelMode.Text = PMauto
                Panel1.Visible = True
                PictureBox2.Visible = False
        End Select
        If My.Forms.FormMain.ImageTop Then
            Me.TopMost = True
            LabelOnTopActive.Visible = True
        Else
            Me.TopMost = False
            LabelOnTopActive.Visible = False
        End If
    End Sub

    Private Sub FormImageP_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The mode is saved even when it is AutoSize, so the next Load restores the same
        ' panel/picture-box visibility.
        My.Forms.FormMain.ImageFormWidth = Me.Width
        My.Forms.FormMain.ImageFormHeight = Me.Height
        My.Forms.FormMain.PicStyle = PictureBox2.SizeMode
        My.Forms.FormMain.ImageTop = Me.TopMost
    End Sub

    Private Sub LabelZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelZoom.Click
        LabelMode.Text = PMzoom
        PictureBox2.SizeMode = PictureBoxSizeMode.Zoom
        Panel1.Visible = False
        PictureBox2.Visible = True
    End Sub

    Private Sub LabelCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelCenter.Click
        LabelMode.Text = PMcenter
        PictureBox2.SizeMode = PictureBoxSizeMode.CenterImage
        Panel1.Visible = False
        PictureBox2.Visible = True
    End Sub

    Private Sub LabelNormal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelNormal.Click
        LabelMode.Text = PMnormal
        PictureBox2.SizeMode = PictureBoxSizeMode.Normal
        Panel1.Visible = False
        PictureBox2.Visible = True
    End Sub

    Private Sub LabelStretch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelStretch.Click
        LabelMode.Text = PMstretch
        PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        Panel1.Visible = False
        PictureBox2.Visible = True
    End Sub

    Private Sub LabelAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelAuto.Click
        LabelMode.Text = PMauto
        PictureBox2.SizeMode = PictureBoxSizeMode.AutoSize
        Panel1.Visible = True
        PictureBox2.Visible = False
    End Sub

    ''' <summary>
    ''' Toggles TopMost and keeps LabelOnTopActive in step with it. The result is persisted through
    ''' ImageTop on closing.
    ''' </summary>
    Private Sub LabelOntop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelOntop.Click
        If Me.TopMost = True Then
            Me.TopMost = False
            LabelOnTopActive.Visible = False
        Else
            Me.TopMost = True
            LabelOnTopActive.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Realigns PictureBox2 to Panel1 only once the user finishes resizing, not during the drag.
    ''' </summary>
    Private Sub FormImageP_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        PictureBox2.Left = Panel1.Left
        PictureBox2.Top = Panel1.Top
        PictureBox2.Width = Panel1.Width
        PictureBox2.Height = Panel1.Height
    End Sub

    Private Sub PictureBox2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseUp
        Dim RowIndex As Integer
        Dim hwidth As Single
        ' Half the form's width, not the picture box's, is the split point, while e.X is measured
        ' within PictureBox2.
        hwidth = Me.Width / 2
        If e.Button = MouseButtons.Left Then
            RowIndex = My.Forms.FormMain.DataGridView1.CurrentRow.Index
            If e.X > hwidth Then
                RowIndex += 1
                ' The upper clamp is RowCount - 2, so the last grid row is never selected. With
                ' RowCount 10 and current row 8, the index becomes 9, exceeds 8, and drops back to
                ' 8.
                If RowIndex > My.Forms.FormMain.DataGridView1.RowCount - 2 Then
                    RowIndex -= 1
                End If
                ' Selecting a cell in column 2 of the target row is what moves the grid's current
                ' row.
                My.Forms.FormMain.DataGridView1.CurrentCell = My.Forms.FormMain.DataGridView1.Rows(RowIndex).Cells(2)
            Else
                RowIndex -= 1
                ' Going back from row 0 stays on row 0.
                If RowIndex < 0 Then RowIndex = 0
                My.Forms.FormMain.DataGridView1.CurrentCell = My.Forms.FormMain.DataGridView1.Rows(RowIndex).Cells(2)
            End If
        End If
    End Sub

End Class
