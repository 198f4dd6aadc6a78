' Loads the main bar's position, colour theme and feed list from two text files, then builds one
' FLux_Form strip per feed line and stacks the strips inside PictureBox3. Principal_Load must run
' first, because it fills the shared arrays and counters in Public_Variables that choix_couleur,
' Positioner_FluxForm and the drag handlers read. Dragging by PictureBox1 or the menu strip moves
' the bar, keeps it inside the primary screen's working area and carries Flux_Windows along with
' it. Menu items open the add-feed and settings windows or end the program.
Imports RSS_Info.RSS
Public Class Principal
    Dim WithEvents RssReader As RssReader
    Dim RssFeed As RssFeed
    ''' <summary>
    ''' Bar width in pixels, used both to size the form and as the right-hand limit while dragging.
    ''' </summary>
    Const LargeurForm As Integer = 185
    ''' <summary>
    ''' Height unit for the bar and for each feed strip in the vertical drag limits.
    ''' </summary>
    Const HauteurForm As Integer = 25

    'Déclaration de la fenêtre ne pas toucher
    Property Client As MdiClient
    ''' <summary>
    ''' Grown one slot per feed in Principal_Load, starting at index 2, so slots 0 and 1 stay
    ''' Nothing and every loop over it has to skip them.
    ''' </summary>
    Public listeForms As FLux_Form()
    Public nvform As Form
    ''' <summary>
    ''' Declared without a type, so it holds a boxed Point and its X and Y members are read through
    ''' late binding in Principal_MouseMove.
    ''' </summary>
    Dim mouse_offset

    'Chargement de la fenêtre principale
    Private Sub Principal_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Width and height are set here and again after the feed file is read; the values are
        ' stored so other windows can read the bar's size.
        Width = LargeurForm
        Height = 625
        Public_Variables.principal_width = Width
        Public_Variables.principal_height = Height
        PictureBox1.Location = New Point(174, 11)

        'Recupère la position et la couleur de la fenetre principale
        Public_Variables.j = 0
        ' File number 1 is reused for the feed file below, so it must be closed before the second
        ' FileOpen.
        FileOpen(1, Public_Variables.chemin_para_princ, OpenMode.Input)
        Do While FileSystem.EOF(1) = False
            Public_Variables.j = Public_Variables.j + 1
            Public_Variables.data_principal(Public_Variables.j) = LineInput(1)
        Loop
        FileClose(1)
        ' Stores the line count plus one; with a three-line settings file, j ends at 3 and the
        ' count is 4.
        Public_Variables.cpt_para_principal = Public_Variables.j + 1
        Public_Variables.Principal_x = CType(Public_Variables.data_principal(2), Integer)
        Public_Variables.principal_y = CType(Public_Variables.data_principal(3), Integer)
        Me.Location = New Point(Public_Variables.Principal_x, Public_Variables.principal_y)
        ' Runs after data_principal is filled, because it picks the theme from data_principal(1).
        choix_couleur()

        ' Starting at -1 means the first feed line goes into data(0), unlike the settings array,
        ' which starts at index 1.
        Public_Variables.j = -1
        'Compte le nombre de flux RSS ajoutés
        Public_Variables.cpt_flux = 0
        FileOpen(1, Public_Variables.nom_fichier, OpenMode.Input)
        Do While FileSystem.EOF(1) = False
            Public_Variables.j = Public_Variables.j + 1
            Public_Variables.data(Public_Variables.j) = LineInput(1)
        Loop
        FileClose(1)
        ' One strip per line, blank lines included; a file of three lines leaves j at 2 and gives
        ' cpt_flux 3, and an empty file gives 0.
        Public_Variables.cpt_flux = Public_Variables.j + 1

        'Ajoute un form flux si un ou plusieurs flux RSS sont ajoutés
        If Public_Variables.cpt_flux = -1 Then Exit Sub
        Width = LargeurForm
        Height = 625

        ' Sets the upper bound to 1 before any feed is added, so the first strip is stored at
        ' index 2.
        ReDim listeForms(1)

        ' Any pixel painted exactly in this colour is drawn as transparent, and mouse clicks pass
        ' through it.
        Me.TransparencyKey = Color.FromArgb(255, 220, 33, 55)
        ' This form must be an MDI container before any panel sets MdiParent to it.
        Me.IsMdiContainer = True
        Public_Variables.j = 0
        ' Using the shared j as the loop variable leaves it at cpt_flux when the loop ends, so
        ' code reading it afterwards sees the count, not the last index.
        For Public_Variables.j = 0 To Public_Variables.cpt_flux - 1
            Dim Fluxform As New FLux_Form
            Fluxform.PictureBox1.Width = 20
            Fluxform.PictureBox1.Height = 20
            ' The relative path is resolved against the process's current directory, and each
            ' strip loads its own copy of the image.
            Fluxform.PictureBox1.Image = System.Drawing.Image.FromFile("images/rss_20.png")
            Fluxform.PictureBox1.Left = 3
            Fluxform.PictureBox1.Top = 2
            ' Str puts a leading space in front of positive numbers, so the first strip reads
            ' "Flux 1".
            Fluxform.TextBox1.Text = "Flux" + Str(Public_Variables.j + 1)
            Public_Variables.Position_x = Me.Location.X
            Public_Variables.Position_y = Me.Location.Y
            ' Adds one slot at the end: after two feeds the upper bound goes from 1 to 3, and the
            ' third feed is stored at index 4.
            Dim S As Integer = UBound(listeForms) + 1
            ReDim Preserve listeForms(S)
            listeForms(S) = Fluxform 'ajoute le nouvel élément form à la liste

            ' Setting MdiParent turns the strip into a non-top-level form, which Controls.Add
            ' needs, since a top-level form cannot be added to a control; the strip then ends up
            ' hosted by PictureBox3.
            Fluxform.MdiParent = Me
            PictureBox3.Controls.Add(Fluxform)
            Fluxform.Show()
        Next

        ' Strips are placed only once all are created, so their order follows the array order.
        Positioner_FluxForm()

        ' The upper bound is 1 plus the number of feeds, so this gives back the number of strips;
        ' for three feeds it is 4 - 1 = 3. The vertical drag limit uses this value.
        Public_Variables.nbr_form = UBound(listeForms) - 1

    End Sub

    'Permet de positionner les forms FluxForm sous les principaux
    Sub Positioner_FluxForm()
        ' Counts only non-empty slots, so the two leading Nothing entries do not leave gaps at the
        ' top.
        Dim i As Integer = 0
        For Each f As FLux_Form In listeForms
            If IsNothing(f) = False Then
                i += 1
                ' Each strip sits one strip height below the previous one, measured inside
                ' PictureBox3; with 25-pixel strips the Y positions are 0, 25 and 50.
                f.Location = New Point(0, ((i - 1) * f.Height))
            End If
        Next
    End Sub

    'Gere le déplacement de la fenetre principale
    Private Sub Principal_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseDown, MenuStrip1.MouseDown
        ' Stores the negated click point inside the form (the clicked control's place added), so
        ' adding it to the cursor position keeps that point under the cursor while dragging.
        mouse_offset = New Point(-e.X - sender.Left, -e.Y - sender.Top)
    End Sub
    Private Sub Principal_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseMove, MenuStrip1.MouseMove

        ' The bar moves only while the left button is held; other moves only refresh the tooltip
        ' in the second handler that listens to PictureBox1.
        If e.Button = MouseButtons.Left Then
            ' MousePosition is in screen coordinates, and adding the stored negative offset turns
            ' it into the form's new top-left corner.
            Dim positionSouris As Point = MousePosition
            positionSouris.Offset(mouse_offset.X, mouse_offset.Y)
            Location = positionSouris
            ' Limits come from the primary screen's working area, which leaves out the taskbar,
            ' even when the bar is on another monitor.
            Dim largeurecran = Screen.PrimaryScreen.WorkingArea.Width
            Dim Hauteurecran = Screen.PrimaryScreen.WorkingArea.Height

            'Deplacement dans la form principale (la hauteur est illimitée sauf si la fenetre est redimentionnée)
            'Limite pour la largeur
            If Me.Location.X + LargeurForm > largeurecran Then
                ' On a working area 1920 wide, an X of 1800 puts the right edge at 1985, so X is
                ' pulled back to 1920 - 185 = 1735.
                Location = New Point(largeurecran - LargeurForm, Location.Y)
            ElseIf Me.Location.X < 0 Then
                Location = New Point(0, Location.Y)
            End If
            'Limite pour la hauteur
            If Me.Location.Y < 0 Then
                Location = New Point(Location.X, 0)
            ElseIf Me.Location.Y + HauteurForm + HauteurForm > Hauteurecran - (HauteurForm * (Public_Variables.nbr_form - 1)) And ShowInTaskbar = False Then
                ' For that same case, Y is set to 1040 - 25 * 4 = 940, so the bar and its three
                ' strips end at the bottom of the working area.
                Location = New Point(Location.X, Hauteurecran - (HauteurForm * (Public_Variables.nbr_form + 1)))
            ElseIf Me.Location.Y + HauteurForm > Hauteurecran + (HauteurForm * (Public_Variables.nbr_form - 1)) And ShowInTaskbar = True Then
                Location = New Point(Location.X, Hauteurecran - HauteurForm)
            Else
                ' Reached only when no vertical limit was hit; assigning the unchanged position
                ' keeps the three branches symmetric.
                Location = New Point(Location.X, Location.Y) 'Position de la form principale (Ok)

                ' The feed window follows the bar only when no height limit was hit; it keeps its
                ' stored offsets from the bar.
                Flux_Windows.Location = New Point(
                (Location.X + Public_Variables.position_flux_form_x),
                (Location.Y + HauteurForm + Public_Variables.position_flux_form_y + 24))
            End If
            ' Read once the limits are applied, so the strips and the list use the bar's real place.
            Public_Variables.Position_x = Me.Location.X
            Public_Variables.Position_y = Me.Location.Y

        End If

    End Sub

    'Ajouter un flux
    'Ajouter un flux menu OPtion
    Private Sub AjoutDeFluxToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Flux_Ajout.Show()
    End Sub

    'Quitter le programme avec le menu RSS Info
    Private Sub QuitterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuitterToolStripMenuItem.Click
        Close()
    End Sub

    'Menu Flux (Ajout de flux)
    Private Sub AjoutToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        Flux_Ajout.Show()
    End Sub

    'Menu (Quitter (1))
    Private Sub QuitterToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        Close()
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs)

    End Sub
    'Configurer les couleur de la fenetre principale 
    Sub choix_couleur()

        ' The eight colour codes "1" to "8" are checked in separate If blocks, but a single value
        ' can match only one of them; any other value leaves the designer colours unchanged.
        If Public_Variables.data_principal(1) = "1" Then
            Me.BackColor = Color.Black
            Me.MenuStrip1.BackColor = Color.Black
            Me.PictureBox1.BackColor = Color.Black
            Me.PictureBox2.BackColor = Color.Black
            Me.AjoutDeFluxToolStripMenuItem.BackColor = Color.Gray
            Me.ParamétresToolStripMenuItem1.BackColor = Color.Gray
            Me.AProposToolStripMenuItem.BackColor = Color.Gray
            Me.AideToolStripMenuItem.BackColor = Color.Gray
            Me.QuitterToolStripMenuItem.BackColor = Color.Gray
            'Transmission des couleurs des sous fenetres
            Flux_Form.BackColor = Color.Black
            Flux_Form.TextBox1.BackColor = Color.Black
            Flux_Windows.BackColor = Color.Black
            Flux_Windows.lstItems.BackColor = Color.Black
            Flux_Windows.MenuStrip1.BackColor = Color.Black
            Flux_Windows.AjoutRSSToolStripMenuItem.BackColor = Color.Gray
            Flux_Windows.ActualiserToolStripMenuItem.BackColor = Color.Gray
            Flux_Windows.IconesToolStripMenuItem.BackColor = Color.Gray
            Flux_Windows.PictureBox3.BackColor = Color.Black
            Flux_Ajout.BackColor = Color.Black
            Flux_Ajout.Label1.BackColor = Color.Black
            Flux_Ajout.Label2.BackColor = Color.Black
            Flux_Ajout.new_flux_ajout.BackColor = Color.Black
        End If
        If Public_Variables.data_principal(1) = "2" Then
            Me.BackColor = Color.Maroon
            Me.MenuStrip1.BackColor = Color.Maroon
            Me.PictureBox1.BackColor = Color.Maroon
            Me.PictureBox2.BackColor = Color.Maroon
            Me.AjoutDeFluxToolStripMenuItem.BackColor = Color.LightCoral
            Me.ParamétresToolStripMenuItem1.BackColor = Color.LightCoral
            Me.AProposToolStripMenuItem.BackColor = Color.LightCoral
            Me.AideToolStripMenuItem.BackColor = Color.LightCoral
            Me.QuitterToolStripMenuItem.BackColor = Color.LightCoral

            Flux_Form.BackColor = Color.Maroon
            Flux_Form.TextBox1.BackColor = Color.Maroon
            Flux_Windows.BackColor = Color.Maroon
            Flux_Windows.lstItems.BackColor = Color.Maroon
            Flux_Windows.MenuStrip1.BackColor = Color.Maroon
            Flux_Windows.AjoutRSSToolStripMenuItem.BackColor = Color.LightCoral
            Flux_Windows.ActualiserToolStripMenuItem.BackColor = Color.LightCoral
            Flux_Windows.IconesToolStripMenuItem.BackColor = Color.LightCoral
            Flux_Windows.PictureBox3.BackColor = Color.Maroon
            Flux_Ajout.BackColor = Color.Maroon
            Flux_Ajout.Label1.BackColor = Color.Maroon
            Flux_Ajout.Label2.BackColor = Color.Maroon
            Flux_Ajout.new_flux_ajout.BackColor = Color.Maroon
        End If
        If Public_Variables.data_principal(1) = "3" Then
            Me.BackColor = Color.Chocolate
            Me.MenuStrip1.BackColor = Color.Chocolate
            Me.PictureBox1.BackColor = Color.Chocolate
            Me.PictureBox2.BackColor = Color.Chocolate
            Me.AjoutDeFluxToolStripMenuItem.BackColor = Color.SandyBrown
            Me.ParamétresToolStripMenuItem1.BackColor = Color.SandyBrown
            Me.AProposToolStripMenuItem.BackColor = Color.SandyBrown
            Me.AideToolStripMenuItem.BackColor = Color.SandyBrown
            Me.QuitterToolStripMenuItem.BackColor = Color.SandyBrown

            Flux_Form.BackColor = Color.Chocolate
            Flux_Form.TextBox1.BackColor = Color.Chocolate
            Flux_Windows.BackColor = Color.Chocolate
            Flux_Windows.lstItems.BackColor = Color.Chocolate
            Flux_Windows.MenuStrip1.BackColor = Color.Chocolate
            Flux_Windows.AjoutRSSToolStripMenuItem.BackColor = Color.SandyBrown
            Flux_Windows.ActualiserToolStripMenuItem.BackColor = Color.SandyBrown
            Flux_Windows.IconesToolStripMenuItem.BackColor = Color.SandyBrown
            Flux_Windows.PictureBox3.BackColor = Color.Chocolate
            Flux_Ajout.BackColor = Color.Chocolate
            Flux_Ajout.Label1.BackColor = Color.Chocolate
            Flux_Ajout.Label2.BackColor = Color.Chocolate
            Flux_Ajout.new_flux_ajout.BackColor = Color.Chocolate
        End If
        If Public_Variables.data_principal(1) = "4" Then
            Me.BackColor = Color.Green
            Me.MenuStrip1.BackColor = Color.Green
            Me.PictureBox1.BackColor = Color.Green
            Me.PictureBox2.BackColor = Color.Green
            Me.AjoutDeFluxToolStripMenuItem.BackColor = Color.LimeGreen
            Me.ParamétresToolStripMenuItem1.BackColor = Color.LimeGreen
            Me.AProposToolStripMenuItem.BackColor = Color.LimeGreen
            Me.AideToolStripMenuItem.BackColor = Color.LimeGreen
            Me.QuitterToolStripMenuItem.BackColor = Color.LimeGreen

            Flux_Form.BackColor = Color.Green
            Flux_Form.TextBox1.BackColor = Color.Green
            Flux_Windows.BackColor = Color.Green
            Flux_Windows.lstItems.BackColor = Color.Green
            Flux_Windows.MenuStrip1.BackColor = Color.Green
            Flux_Windows.AjoutRSSToolStripMenuItem.BackColor = Color.LimeGreen
            Flux_Windows.ActualiserToolStripMenuItem.BackColor = Color.LimeGreen
            Flux_Windows.IconesToolStripMenuItem.BackColor = Color.LimeGreen
            Flux_Windows.PictureBox3.BackColor = Color.Green
            Flux_Ajout.BackColor = Color.Green
            Flux_Ajout.Label1.BackColor = Color.Green
            Flux_Ajout.Label2.BackColor = Color.Green
            Flux_Ajout.new_flux_ajout.BackColor = Color.Green
        End If
        If Public_Variables.data_principal(1) = "5" Then
            Me.BackColor = Color.Teal
            Me.MenuStrip1.BackColor = Color.Teal
            Me.PictureBox1.BackColor = Color.Teal
            Me.PictureBox2.BackColor = Color.Teal
            Me.AjoutDeFluxToolStripMenuItem.BackColor = Color.LightSeaGreen
            Me.ParamétresToolStripMenuItem1.BackColor = Color.LightSeaGreen
            Me.AProposToolStripMenuItem.BackColor = Color.LightSeaGreen
            Me.AideToolStripMenuItem.BackColor = Color.LightSeaGreen
            Me.QuitterToolStripMenuItem.BackColor = Color.LightSeaGreen

            Flux_Form.BackColor = Color.Teal
            Flux_Form.TextBox1.BackColor = Color.Teal
            Flux_Windows.BackColor = Color.Teal
            Flux_Windows.lstItems.BackColor = Color.Teal
            Flux_Windows.MenuStrip1.BackColor = Color.Teal
            Flux_Windows.AjoutRSSToolStripMenuItem.BackColor = Color.LightSeaGreen
            Flux_Windows.ActualiserToolStripMenuItem.BackColor = Color.LightSeaGreen
            Flux_Windows.IconesToolStripMenuItem.BackColor = Color.LightSeaGreen
            Flux_Windows.PictureBox3.BackColor = Color.Teal
            Flux_Ajout.BackColor = Color.Teal
            Flux_Ajout.Label1.BackColor = Color.Teal
            Flux_Ajout.Label2.BackColor = Color.Teal
            Flux_Ajout.new_flux_ajout.BackColor = Color.Teal
        End If
        If Public_Variables.data_principal(1) = "6" Then
            Me.BackColor = Color.Navy
            Me.MenuStrip1.BackColor = Color.Navy
            Me.PictureBox1.BackColor = Color.Navy
            Me.PictureBox2.BackColor = Color.Navy
            Me.AjoutDeFluxToolStripMenuItem.BackColor = Color.RoyalBlue
            Me.ParamétresToolStripMenuItem1.BackColor = Color.RoyalBlue
            Me.AProposToolStripMenuItem.BackColor = Color.RoyalBlue
            Me.AideToolStripMenuItem.BackColor = Color.RoyalBlue
            Me.QuitterToolStripMenuItem.BackColor = Color.RoyalBlue

            Flux_Form.BackColor = Color.Navy
            Flux_Form.TextBox1.BackColor = Color.Navy
            Flux_Windows.BackColor = Color.Navy
            Flux_Windows.lstItems.BackColor = Color.Navy
            Flux_Windows.MenuStrip1.BackColor = Color.Navy
            Flux_Windows.AjoutRSSToolStripMenuItem.BackColor = Color.RoyalBlue
            Flux_Windows.ActualiserToolStripMenuItem.BackColor = Color.RoyalBlue
            Flux_Windows.IconesToolStripMenuItem.BackColor = Color.RoyalBlue
            Flux_Windows.PictureBox3.BackColor = Color.Navy
            Flux_Ajout.BackColor = Color.Navy
            Flux_Ajout.Label1.BackColor = Color.Navy
            Flux_Ajout.Label2.BackColor = Color.Navy
            Flux_Ajout.new_flux_ajout.BackColor = Color.Navy
        End If
        If Public_Variables.data_principal(1) = "7" Then
            Me.BackColor = Color.Indigo
            Me.MenuStrip1.BackColor = Color.Indigo
            Me.PictureBox1.BackColor = Color.Indigo
            Me.PictureBox2.BackColor = Color.Indigo
            Me.AjoutDeFluxToolStripMenuItem.BackColor = Color.MediumPurple
            Me.ParamétresToolStripMenuItem1.BackColor = Color.MediumPurple
            Me.AProposToolStripMenuItem.BackColor = Color.MediumPurple
            Me.AideToolStripMenuItem.BackColor = Color.MediumPurple
            Me.QuitterToolStripMenuItem.BackColor = Color.MediumPurple

            Flux_Form.BackColor = Color.Indigo
            Flux_Form.TextBox1.BackColor = Color.Indigo
            Flux_Windows.BackColor = Color.Indigo
            Flux_Windows.lstItems.BackColor = Color.Indigo
            Flux_Windows.MenuStrip1.BackColor = Color.Indigo
            Flux_Windows.AjoutRSSToolStripMenuItem.BackColor = Color.MediumPurple
            Flux_Windows.ActualiserToolStripMenuItem.BackColor = Color.MediumPurple
            Flux_Windows.IconesToolStripMenuItem.BackColor = Color.MediumPurple
            Flux_Windows.PictureBox3.BackColor = Color.Indigo
            Flux_Ajout.BackColor = Color.Indigo
            Flux_Ajout.Label1.BackColor = Color.Indigo
            Flux_Ajout.Label2.BackColor = Color.Indigo
            Flux_Ajout.new_flux_ajout.BackColor = Color.Indigo
        End If
        If Public_Variables.data_principal(1) = "8" Then
            Me.BackColor = Color.Purple
            Me.MenuStrip1.BackColor = Color.Purple
            Me.PictureBox1.BackColor = Color.Purple
            Me.PictureBox2.BackColor = Color.Purple
            Me.AjoutDeFluxToolStripMenuItem.BackColor = Color.Violet
            Me.ParamétresToolStripMenuItem1.BackColor = Color.Violet
            Me.AProposToolStripMenuItem.BackColor = Color.Violet
            Me.AideToolStripMenuItem.BackColor = Color.Violet
            Me.QuitterToolStripMenuItem.BackColor = Color.Violet

            Flux_Form.BackColor = Color.Purple
            Flux_Form.TextBox1.BackColor = Color.Purple
            Flux_Windows.BackColor = Color.Purple
            Flux_Windows.lstItems.BackColor = Color.Purple
            Flux_Windows.MenuStrip1.BackColor = Color.Purple
            Flux_Windows.AjoutRSSToolStripMenuItem.BackColor = Color.Violet
            Flux_Windows.ActualiserToolStripMenuItem.BackColor = Color.Violet
            Flux_Windows.IconesToolStripMenuItem.BackColor = Color.Violet
            Flux_Windows.PictureBox3.BackColor = Color.Purple
            Flux_Ajout.BackColor = Color.Purple
            Flux_Ajout.Label1.BackColor = Color.Purple
            Flux_Ajout.Label2.BackColor = Color.Purple
            Flux_Ajout.new_flux_ajout.BackColor = Color.Purple
        End If
    End Sub

    'Menus de la form principale
    'Appel du menu Parametres
    Private Sub ParamétresToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        Parametres.Show()
    End Sub
    'Quitter le programme avec le menu Rss Infos
    Private Sub QuitterToolStripMenuItem1_Click_1(sender As Object, e As EventArgs) Handles QuitterToolStripMenuItem1.Click
        ' Application.Exit closes all open forms and stops the message loop, while the other quit
        ' item only closes this form.
        Application.Exit()
    End Sub
    'Menu Fluxs (Ajout de flux)
    Private Sub AjoutToolStripMenuItem1_Click_1(sender As Object, e As EventArgs) Handles AjoutToolStripMenuItem1.Click
        ' Flux_Ajout is the default instance, so clicking again shows the same window rather than
        ' opening a new one.
        Flux_Ajout.Show()
    End Sub
    'Menu Options (Parametres)
    Private Sub ParamétresToolStripMenuItem1_Click_1(sender As Object, e As EventArgs) Handles ParamétresToolStripMenuItem1.Click
        Parametres.Show()
    End Sub
    'Menu Options (Ajout de flux)
    Private Sub AjoutDeFluxToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles AjoutDeFluxToolStripMenuItem.Click
        Flux_Ajout.Show()
    End Sub

    'Gestion ToolTip (du déplacement) de la fenetre principale 
    Private Sub PictureBox1_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseMove
        ' Runs on every mouse move over PictureBox1, alongside the drag handler, and sets the same
        ' tooltip text each time.
        ToolTip1.SetToolTip(PictureBox1, "Déplacer")
    End Sub
    Private Sub PictureBox1_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox1.MouseLeave

    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click

    End Sub
End Class
