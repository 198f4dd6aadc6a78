''' <summary>
''' Shows the item titles of one RSS feed in a window that the user resizes by dragging a right edge
''' strip, a bottom edge strip or a corner grip. While the left button is held, each drag handler
''' sets the size from the cursor's screen position minus the form's location and lays out the list
''' and top-right controls to match. The form is kept at least 185 wide and 45 high. The Resize
''' handler keeps the two edge strips on the edges, and every size change is copied into
''' Flux_windows_height and Flux_windows_width. On load the feed address is taken from data and
''' read, and the Completed event fills the list.
''' </summary>
Public Class Flux_Windows
    'DIMENSIONNEMENT DE LA FORM'''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Flux_Windows_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ToolTip1.SetToolTip(rightB, "Agrandir/Réduire Horizontalement")
        ToolTip1.SetToolTip(DownB, "Agrandir/Réduire Verticalement")
        ToolTip1.SetToolTip(ObliqueB, "Diminuer la Fenêtre")
        ' Under Mono the font scaling moves the grips again after Resize has placed them.
        Flux_Windows_Resize(sender, e)
    End Sub

    Private Sub RightB_MouseMove(sender As Object, e As MouseEventArgs) Handles rightB.MouseMove
        If (e.Button = MouseButtons.Left) Then
            ' Width is the cursor's screen X minus the form's left edge. For example, a cursor at
            ' 700 and a form at 400 give width 300, list width 275, Panel1 at 244, PictureBox3 at
            ' 277 and the corner grip at 289. Below 185, the fixed values in the If block replace
            ' these.
            Me.Size = New System.Drawing.Size((MousePosition.X - Me.Location.X), Me.Size.Height)
            lstItems.Size = New System.Drawing.Size((MousePosition.X - Me.Location.X - 25), (Me.Size.Height - 22))
            Panel1.Location = New System.Drawing.Point((MousePosition.X - Me.Location.X - 56), 1)
            PictureBox3.Location = New System.Drawing.Point((MousePosition.X - Me.Location.X - 23), 5)
            ObliqueB.Location = New System.Drawing.Point((MousePosition.X - Me.Location.X - 11), (Me.Size.Height - 11))
            If (Me.Size.Width <= 185) Then
                Me.Width = 185
                lstItems.Width = 160
                Panel1.Location = New System.Drawing.Point(124, 1)
                PictureBox3.Location = New System.Drawing.Point(160, 5)
                ObliqueB.Location = New System.Drawing.Point(175, (Me.Size.Height - 11))
            End If
        End If
        ' This runs on every mouse move over the strip, pressed or not, so the stored size follows
        ' the form.
        Flux_windows_height = Me.Height
        Flux_windows_width = Me.Width
    End Sub
    Private Sub DownB_MouseMove(sender As Object, e As MouseEventArgs) Handles DownB.MouseMove
        If e.Button = MouseButtons.Left Then
            ' Only the height changes here, so Panel1 and PictureBox3 stay where they are.
            Me.Size = New System.Drawing.Size(Me.Size.Width, (MousePosition.Y - Me.Location.Y))
            lstItems.Size = New System.Drawing.Size((Me.Size.Width - 25), (MousePosition.Y - Me.Location.Y - 22))
            ObliqueB.Location = New System.Drawing.Point((Me.Size.Width - 11), (MousePosition.Y - Me.Location.Y - 11))
            If (Me.Size.Height <= 45) Then
                Me.Height = 45
                ObliqueB.Location = New System.Drawing.Point((Me.Size.Width - 11), (Me.Size.Height - 11))
            End If
        End If
        Flux_windows_height = Me.Height
        Flux_windows_width = Me.Width
    End Sub
    Private Sub ObliqueB_MouseMove(sender As Object, e As MouseEventArgs) Handles ObliqueB.MouseMove
        If (e.Button = MouseButtons.Left) Then
            ' Both dimensions follow the cursor. The width and height limits are checked
            ' separately, so either can apply alone.
            Me.Size = New System.Drawing.Size((MousePosition.X - Me.Location.X), (MousePosition.Y - Me.Location.Y))
            lstItems.Size = New System.Drawing.Size((MousePosition.X - Me.Location.X - 25), (MousePosition.Y - Me.Location.Y - 22))
            Panel1.Location = New System.Drawing.Point((MousePosition.X - Me.Location.X - 56), 1)
            PictureBox3.Location = New System.Drawing.Point((MousePosition.X - Me.Location.X - 23), 5)
            ObliqueB.Location = New System.Drawing.Point((MousePosition.X - Me.Location.X - 11), (MousePosition.Y - Me.Location.Y - 11))
            If (Me.Size.Width <= 185) Then
                Me.Width = 185
                lstItems.Width = 160
                Panel1.Location = New System.Drawing.Point(124, 1)
                PictureBox3.Location = New System.Drawing.Point(160, 5)
                ObliqueB.Location = New System.Drawing.Point(175, (Me.Size.Height - 11))
            End If
            If (Me.Size.Height <= 45) Then
                Me.Height = 45
                ObliqueB.Location = New System.Drawing.Point((Me.Size.Width - 11), (Me.Size.Height - 11))
            End If
        End If
        Flux_windows_height = Me.Height
        Flux_windows_width = Me.Width
    End Sub
    Private Sub Flux_Windows_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' The strips are 2 pixels thick and span the whole edge, which makes them the grab areas
        ' for the edge drags. Redoing this on every Resize keeps them on the edges after any size
        ' change.
        DownB.Location = New System.Drawing.Point(0, (Me.Size.Height - 2))
        rightB.Location = New System.Drawing.Point((Me.Size.Width - 2), 0)
        DownB.Size = New System.Drawing.Size(Me.Size.Width, 2)
        rightB.Size = New System.Drawing.Size(2, Me.Size.Height)
        Flux_windows_height = Me.Height
        Flux_windows_width = Me.Width
    End Sub
    Private Sub Flux_Windows_MouseMove(sender As Object, e As MouseEventArgs) Handles MyBase.MouseMove
        Me.Show()
    End Sub
    Private Sub Flux_Windows_MouseLeave(sender As Object, e As EventArgs) Handles MyBase.MouseLeave
    End Sub
    'FIN DIMENSIONNEMENT DE LA FORM''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Private WithEvents RssReader As RSS.RssReader
    Private RssFeed As RSS.RssFeed
    Private TitleFont As New Font("Verdana", 10, FontStyle.Bold)
    Private DescrFont As New Font("Verdana", 10, FontStyle.Regular)

    Private Sub Flux_Windows_Load_1(sender As Object, e As EventArgs) Handles Me.Load

        ' Records the starting size and screen position in the shared variables before the feed is
        ' read.
        Flux_windows_height = Me.Height
        Flux_windows_width = Me.Width
        position_flux_form_x = Me.Location.X
        position_flux_form_y = Me.Location.Y

        ' When Flux_Form_Taille is 37 or less, PictureBox3 (loaded from the relative images
        ' folder) and Panel1 are shown; otherwise both are hidden.
        If Flux_Form_Taille <= 37 Then
            PictureBox3.Image = Image.FromFile("images/Flux_reduire.png")
            PictureBox3.Visible = True
            Panel1.Visible = True
        Else
            PictureBox3.Visible = False
            Panel1.Visible = False
        End If

        ' Assigning a new reader to the WithEvents field attaches Reader_Completed, so this must
        ' come before Read.
        RssReader = New RSS.RssReader()
        ' Strip "Flux k" is listeForms(k + 1); its address is line k of the feed file, in data(k - 1).
        RssReader.Read(data(Array.IndexOf(Principal.listeForms, choix_flux_a_afficher.FindForm()) - 2))
    End Sub

    Private Sub Reader_Completed(ByVal Sender As Object, ByVal e As RSS.RssReader.CompletedEventArgs) Handles RssReader.Completed
        ' The feed is kept in a field because lstItems_SelectedIndexChanged indexes RssFeed.Items
        ' by list position.
        RssFeed = e.Result
        ShowDetailed()
        ShowJoli()
    End Sub

    Private Sub ShowDetailed()
        ' Clearing first keeps a repeated Completed from adding titles twice. Titles are then
        ' added in Items order, so list index i matches Items(i).
        lstItems.Items.Clear()

        For Each ele As RSS.RssTag In RssFeed.Elements
        Next

        For Each item As RSS.RssItem In RssFeed.Items
            lstItems.Items.Add(item.title)
        Next
    End Sub

    Private Sub lstItems_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstItems.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is selected, for example right after the list is
        ' cleared, so this guard keeps Items from being indexed with -1.
        If lstItems.SelectedIndex >= 0 Then
            For Each ele As RSS.RssTag In RssFeed.Items(lstItems.SelectedIndex).Elements

            Next
        End If

    End Sub

    Private Sub ShowJoli()
        For Each i As RSS.RssItem In RssFeed.Items
        Next
    End Sub

    Private Sub AjoutRSSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AjoutRSSToolStripMenuItem.Click
        Flux_Ajout.Show()
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        ' Entries of Principal.listeForms that are Nothing are skipped. Every other strip gets the
        ' Flux_ouvrir picture before flag_ouverture is reset to 0 and this window closes.
        For Each form As FLux_Form In Principal.listeForms
            If Not IsNothing(form) Then
                form.PictureBox3.Image = Image.FromFile("images/Flux_ouvrir.png")
            End If
        Next
        flag_ouverture = 0
        Me.Close()
    End Sub
End Class
