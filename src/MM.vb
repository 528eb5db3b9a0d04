Imports System.Windows.Forms

Public Class MM
    Private Sub MM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lookfacheck As Byte 'Look for the image on the file system.
        If IO.File.Exists(LocalPath & "\Images\" & PubLocalMMImage) Then
            lookfacheck = 0 'Found image.
        Else
            lookfacheck = 1 'No image found.
        End If

        'Size the grid.
        dgv1.Width = Me.Width / 2 + 120
        ' The grid gets half the form width plus 120 and leaves 210 pixels below it for the
        ' stacked totals. On a 1000-pixel-wide form the grid is 620 wide.
        dgv1.Height = Me.Height - 210
        ' Row height grows with pubMMAdjuster, so an adjuster of 3 gives rows 30 pixels high.
        dgv1.RowTemplate.Height = 27 + pubMMAdjuster

        'Label the headers.
        With dgv1
            ' pubMonitorWords must hold at least three entries, one for each column header.
            .Columns(0).HeaderText = pubMonitorWords(0)
            .Columns(1).HeaderText = pubMonitorWords(1)
            .Columns(2).HeaderText = pubMonitorWords(2)
        End With

        'Define the image.
        If lookfacheck = 0 Then
            PictureBox1.Width = Me.Width / 2 - 160
            PictureBox1.Height = Me.Height - 30
            ' With the grid at left 12 and 620 wide, its right edge is at 632, so the picture
            ' starts at 645, just past the grid.
            PictureBox1.Left = Me.Width / 2 + 145
            ' Image.FromFile keeps the file open for as long as the image is in use.
            Dim img As Image = Image.FromFile(System.IO.Path.Combine(LocalPath, "Images", PubLocalMMImage))
            PictureBox1.Image = img
            PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
        Else
            PictureBox1.Visible = False
            ' When there is no picture, the grid is centred horizontally instead of sitting at the
            ' left.
            dgv1.Left = Me.Width / 2 - dgv1.Width / 2
        End If

        'Define the Fonts.
        With dgv1
            .Font = New System.Drawing.Font("Arial", pubMMFontSize, FontStyle.Bold)
            ' The width adjustments of -15, -30 and +45 cancel out, so the columns still fill the
            ' grid. For a grid 620 wide they come to 357, 94 and 169.
            .Columns(0).Width = dgv1.Width * 0.6 - 15
            .Columns(1).Width = dgv1.Width * 0.2 - 30
            .Columns(2).Width = dgv1.Width * 0.2 + 45
        End With

        ' The five total labels stack downward in the order 5, 6, 7, 1, 2, each right-aligned with
        ' the grid. Each one's Top comes from the previous label's Bottom, so these assignments
        ' must keep this order.
        Label5.Top = dgv1.Bottom + 3
        Label5.Left = dgv1.Right - Label5.Width
        Label5.Font = New System.Drawing.Font("Arial", pubMMFontSize, FontStyle.Bold)
        Label6.Top = Label5.Bottom
        Label6.Left = dgv1.Right - Label6.Width
        Label6.Font = New System.Drawing.Font("Arial", pubMMFontSize, FontStyle.Bold)
        Label7.Top = Label6.Bottom
        Label7.Left = dgv1.Right - Label7.Width
        Label7.Font = New System.Drawing.Font("Arial", pubMMFontSize, FontStyle.Bold)
        Label1.Top = Label7.Bottom
        Label1.Left = dgv1.Right - Label1.Width
        Label1.Font = New System.Drawing.Font("Arial", pubMMFontSize, FontStyle.Bold)
        Label2.Top = Label1.Bottom
        Label2.Left = dgv1.Right - Label2.Width
        Label2.Font = New System.Drawing.Font("Arial", pubMMFontSize, FontStyle.Bold)

    End Sub

    Private Sub MM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the picture's file, which Image.FromFile keeps open.
        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
    End Sub

    Private Sub MM_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        ' Every click or double-click on this display hands keyboard focus back to TextBox1 on
        ' MainCR.
        MainCR.TextBox1.Focus()
    End Sub

    Private Sub dgv1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgv1.MouseClick
        MainCR.TextBox1.Focus()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        MainCR.TextBox1.Focus()
    End Sub

    Private Sub PictureBox1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDoubleClick
        MainCR.TextBox1.Focus()
    End Sub

    Private Sub dgv1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgv1.MouseDoubleClick
        MainCR.TextBox1.Focus()
    End Sub

    Private Sub MM_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDoubleClick
        MainCR.TextBox1.Focus()
    End Sub
End Class
