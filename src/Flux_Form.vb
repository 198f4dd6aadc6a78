' Runs one draggable strip in a stack of feed strips. It takes its colour theme from the parameter
' file, lets the user drag it between rows and drag its right edge to narrow or widen it, and
' opens or closes the Flux_Windows panel beside it. Positions and the open/closed toggle are held
' in shared variables (Position_x, Position_y, principal_width, nbr_form, flag_ouverture), so
' every strip sees the same toggle state and moves the same Flux_Windows. A drag runs MouseDown,
' then MouseMove with the left button held, then MouseUp. A resize runs rightB's MouseMove, then
' its MouseUp, which snaps the width to one of three layouts.
Imports RSS_Info.My.Resources
Imports RSS_Info.RSS
Public Class FLux_Form
    Private WithEvents RssReader As RssReader ' Variable d'instance, permette d'avoir l'item dans d'autres fonctions
    Private RssFeed As RssFeed
    ''' <summary>
    ''' 185 px is the full width, where every control is shown; 92 and 37 are the two narrower
    ''' widths that RightB_Mouseup snaps to. HauteurForm is both the strip's height and the spacing
    ''' between rows.
    ''' </summary>
    Const LargeurForm As Integer = 185
    Const HauteurForm As Integer = 25

    Public formPrincipal As Principal 'déclaration formPrincipal

    Private Sub FLux_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'initialisation au chargement
        jj = 0
        ' jj restarts at 0, so the first line of the parameter file lands in data_principal(1),
        ' which choix_couleur reads as the theme number. The array must hold every line of the
        ' file or the store throws. File number 1 is closed right away because choix_couleur opens
        ' the same number again, and that open would fail while it is still open.
        FileOpen(1, chemin_para_princ, OpenMode.Input) 'ouverture puis lecture du fichier
        Do While Not EOF(1) 'tant que la fin n'est pas atteinte
            jj = jj + 1
            data_principal(jj) = LineInput(1) 'ecriture du tablleau de donnée 
        Loop
        FileClose(1)

        ' Applies the theme before the strip is first shown; choix_couleur reads the file again
        ' rather than reusing the lines just loaded.
        choix_couleur()

        'valeur par défault au démarage
        Me.Width = LargeurForm
        Me.Height = HauteurForm
        ' These are the full-width positions that RightB_Mouseup also restores at 185 px, so the
        ' layout after Load matches the snapped full layout.
        PictureBox2.Location = New Point(175, 12)
        PictureBox3.Location = New Point(147, 4)
        Panel1.Location = New Point(110, 0)

        PictureBox2.Focus()
    End Sub


    ''' <summary>
    ''' Keeps rightB as a 2 px grip on the right edge, 5 px shorter than the form. At 185 x 25 it
    ''' sits at X 183 with a height of 20, and it follows every width change made by the two rightB
    ''' handlers.
    ''' </summary>
    Private Sub Flux_Form_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        rightB.Location = New Point(Me.Size.Width - 2, 0)
        rightB.Size = New Drawing.Size(2, Me.Size.Height - 5)
    End Sub

    ''' <summary>
    ''' Holds the negated click point, so adding it to the cursor's screen position gives the form's
    ''' new top-left. For example, a click at (10,5) with the cursor at (300,200) puts the form at
    ''' (290,195). Before any MouseDown it is (0,0).
    ''' </summary>
    Dim mouse_offset As Point 'Décalage de la souris permettant le déplacement de la Form
    Public Property hwnd As Int64 ' Handle unique servent notamment pour le modif des Flux_Form
    Private Sub FLux_Form_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown 'Quand la souris est cliker il donne la position de la souris lors du click

        mouse_offset = New Point(-e.X, -e.Y)

        ' Raises the strip above its neighbours for the duration of the drag; MouseUp turns this
        ' off again.
        Me.TopMost = True

    End Sub

    ''' <summary>
    ''' Moves only while the left button is held. The raw screen position is then corrected
    ''' according to width. A narrowed strip is clamped and shifted back by Position_x, while a
    ''' full-width strip is pinned to X 0. In both cases Y is converted by subtracting Position_y
    ''' and one row height, and Flux_Windows is moved to the strip's position plus Position_x and
    ''' Position_y + 49.
    ''' </summary>
    Private Sub FLux_Form_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove 'Quand le mouvement de move est actif il donne la nouvelle position 
        If (e.Button = MouseButtons.Left) Then
            Dim mouse_pos As Point = MousePosition

            mouse_pos.Offset(mouse_offset.X, mouse_offset.Y)

            Me.Location = mouse_pos

            ' This block handles a narrowed strip. Only one of the two width blocks can run,
            ' because RightB_MouseMove never leaves the width above LargeurForm.
            If (Me.Width < LargeurForm) Then

                ' Clamps the left edge to Position_x. This case has no Exit Sub, so the row checks
                ' below still run on the clamped position.
                If Me.Location.X <= Position_x Then
                    Me.Location = New Point(Position_x, Me.Location.Y)
                    Flux_Windows.Location = New Point(Position_x, Position_y + 49)
                End If

                ' At the right edge, X becomes principal_width minus the strip width: a 92 px
                ' strip with principal_width 600 lands at X 508.
                If (Me.Location.X + Me.Width >= Position_x + principal_width) Then
                    Me.Location = New Point(principal_width - Me.Width, Me.Location.Y - Position_y - HauteurForm)
                    Flux_Windows.Location = New Point(Me.Location.X + Position_x, Position_y + 49)
                    Exit Sub
                ElseIf (Me.Location.Y - Position_y - HauteurForm <= 0) Then 'position sur la première case
                    ' Top row, where Y becomes 0. With Position_y 100, a raw Y of 120 gives 120 -
                    ' 100 - 25 = -5, which lands here.
                    Me.Location = New Point(Me.Location.X - Position_x, 0)
                    Flux_Windows.Location = New Point(Me.Location.X + Position_x, Position_y + 49)
                    Exit Sub
                ElseIf (Me.Location.Y - Position_y - HauteurForm >= (nbr_form - 1) * HauteurForm) Then 'position sur la dernière case
                    ' Bottom row: with nbr_form 4, the strip stops at Y 75, three rows of 25 below
                    ' the first.
                    Me.Location = New Point(Me.Location.X - Position_x, (nbr_form - 1) * HauteurForm) 'calcul en fonctionde l'épaisseur du form
                    Flux_Windows.Location = New Point(Me.Location.X + Position_x, Me.Location.Y + Position_y + 49)
                    Exit Sub
                Else
                    ' Between the first and last rows, the converted Y is used as is, with no
                    ' snapping to a multiple of HauteurForm.
                    Me.Location = New Point(Me.Location.X - Position_x, Me.Location.Y - Position_y - HauteurForm)
                    Flux_Windows.Location = New Point(Me.Location.X + Position_x, Me.Location.Y + Position_y + 49)
                End If
            End If

            ' A full-width strip always gets X 0, so only Y is converted and bounded.
            If (Me.Width = LargeurForm) Then

                If (Me.Location.Y - Position_y - HauteurForm <= 0) Then 'position sur la première case
                    Me.Location = New Point(0, 0)
                    Flux_Windows.Location = New Point(Position_x, Position_y + 49)
                    Exit Sub
                ElseIf (Me.Location.Y - Position_y - HauteurForm >= (nbr_form - 1) * HauteurForm) Then 'position sur la dernière case
                    Me.Location = New Point(0, (nbr_form - 1) * HauteurForm) 'calcul en fonctionde l'épaisseur du form
                    Flux_Windows.Location = New Point(Position_x, Me.Location.Y + Position_y + 49)
                    Exit Sub

                ElseIf (Me.Location.Y >= 37) Then 'Position sur la barre de titre
                    ' Reached only when the converted Y lies strictly between the top and bottom
                    ' rows and the raw Y is at least 37. The strip goes to (0,0). Then each
                    ' non-Nothing entry of Principal.listeForms is restacked at Y = jj_2 * 25, so
                    ' the first lands at 25 and the second at 50. If this strip is in the list,
                    ' the loop moves it again.
                    Me.Location = New Point(0, 0)

                    Dim jj_2 As Integer = 0
                    For Each OneForm As FLux_Form In Principal.listeForms

                        ' Nothing slots are skipped without advancing jj_2, so empty entries leave
                        ' no gap in the stack.
                        If Not IsNothing(OneForm) Then
                            jj_2 = jj_2 + 1
                            OneForm.Location = New Point(0, (jj_2 - 1) * HauteurForm + HauteurForm)
                        End If

                    Next
                    Exit Sub
                Else
                    Me.Location = New Point(0, Me.Location.Y - Position_y - HauteurForm)
                    Flux_Windows.Location = New Point(Position_x, Me.Location.Y + Position_y + 49)
                End If
            End If

        End If

    End Sub

    Private Sub FLux_Form_Mouseup(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        ' Ends the drag raise set in MouseDown.
        Me.TopMost = False

        If (Me.Location.X <= Position_x + LargeurForm) Then

        End If

        If (Me.Location.Y <= Position_y + LargeurForm) Then

        End If

    End Sub

    ''' <summary>
    ''' The new width is the cursor's distance from this strip's own left edge, Position_x plus
    ''' its X in the main window.
    ''' </summary>
    Private Sub RightB_MouseMove(sender As Object, e As MouseEventArgs) Handles rightB.MouseMove

        ' Resizing happens only while the left button is held on rightB. The visibility rules
        ' below run in order, so a later rule overrides an earlier one for the same width.
        If (e.Button = MouseButtons.Left) Then


            Me.Size = New Drawing.Size(MousePosition.X - Position_x - Me.Location.X, Me.Size.Height)

            ' Above 105 px there is room for both buttons, the panel and the label. At or below
            ' 105 px, Label1 keeps whatever visibility it already had.
            If (Me.Size.Width > 105) Then
                PictureBox2.Visible = True
                PictureBox3.Visible = True
                Panel1.Visible = True
                Label1.Visible = True
            End If

            If (Me.Size.Width <= 105) Then
                PictureBox2.Visible = False
                PictureBox3.Visible = False
                Panel1.Visible = False
            End If

            ' At or below 37 px the width is pinned to 37, and PictureBox2 is shown again at
            ' (24,12), overriding the hide just above.
            If (Me.Size.Width <= 37) Then
                Me.Width = 37
                PictureBox2.Visible = True
                Label1.Visible = False

                PictureBox2.Location = New Point(24, 12)
            ElseIf (Me.Size.Width >= LargeurForm) Then
                ' At or past 185 px the width is pinned to LargeurForm. TextBox1 keeps its
                ' previous width in both pinned cases.
                Me.Width = LargeurForm
                PictureBox2.Visible = True


                PictureBox2.Location = New Point(175, 12)
            Else
                ' Between 37 and 185 px the controls keep fixed distances from the right edge. At
                ' 150 px, PictureBox2 is at X 138, PictureBox3 at 113, Panel1 at 75, and TextBox1
                ' is 16 px wide.
                PictureBox2.Location = New Point(Me.Size.Width - 12, 12)
                PictureBox3.Location = New Point(Me.Size.Width - 37, 4)
                Panel1.Location = New Point(Me.Size.Width - 75, 0)
                TextBox1.Width = Me.Width - 134
            End If

        End If

    End Sub

    ''' <summary>
    ''' On release the width snaps to one of three layouts: 139 to 185 becomes 185, 46 to 138
    ''' becomes 92, and under 46 becomes 37. The first test reads the width before anything changes
    ''' and sets 185, so the later tests, which read Me.Width afterwards, cannot fire for the same
    ''' release. A release at 120 gives 92, and one at 140 gives 185.
    ''' </summary>
    Private Sub RightB_Mouseup(ByVal sender As Object, e As MouseEventArgs) Handles rightB.MouseUp
        If (Me.Size.Width >= 139 And Me.Size.Width <= LargeurForm) Then
            Me.Width = LargeurForm
            PictureBox2.Location = New Point(175, 12)
            PictureBox3.Location = New Point(147, 4)
            Panel1.Location = New Point(110, 0)
            TextBox1.Width = Me.Width - 134
        End If

        ' The compact layout shows again every control that was hidden during the drag and places
        ' them inside the 92 px width.
        If (Me.Width < 139 And Me.Width >= 46) Then
            Me.Width = 92
            Label1.Visible = True
            PictureBox2.Visible = True
            PictureBox3.Visible = True
            Panel1.Visible = True
            Panel1.Location = New Point(38, 0)
            PictureBox2.Location = New Point(80, 12)
            PictureBox3.Location = New Point(70, 4)
        End If

        ' The icon-only layout matches the 37 px case of RightB_MouseMove.
        If (Me.Width < 46) Then
            Me.Width = 37
            PictureBox2.Visible = True
            Label1.Visible = False
            PictureBox2.Location = New Point(24, 12)
        Else

        End If

    End Sub

    ''' <summary>
    ''' TextBox1, Label1, PictureBox3 and PictureBox1 share this same body, so any change to the
    ''' toggle must be made in all four. The sender is stored in choix_flux_a_afficher and the
    ''' colours are reapplied from the file. flag_ouverture then decides the action: 1 closes
    ''' Flux_Windows, 0 opens it next to this strip, and any other value does nothing.
    ''' </summary>
    Private Sub TextBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Click 'Click sur la variable
        choix_flux_a_afficher = sender

        choix_couleur()

        ' flag_ouverture is shared by all strips, so clicking a second strip while the panel is
        ' open closes it instead of moving it. Each listed strip's PictureBox3 is reset because
        ' the strip that opened the panel may not be this one.
        If (flag_ouverture = 1) Then

            PictureBox2.Visible = True
            For Each OneForm As FLux_Form In Principal.listeForms

                If Not IsNothing(OneForm) Then
                    ' The image path is relative, so it is resolved against the process's current
                    ' directory.
                    OneForm.PictureBox3.Image = Drawing.Image.FromFile("images/Flux_ouvrir.png")
                End If
            Next

            ToolTip1.SetToolTip(Me.PictureBox3, "Voir les Flux")
            Flux_Windows.Close()
            flag_ouverture = 0
        Else
            If (flag_ouverture = 0) Then
                ' Only this strip gets the reduce icon, which marks it as the one the panel was
                ' opened from.
                PictureBox3.Image = Drawing.Image.FromFile("images/Flux_reduire.png")
                ToolTip1.SetToolTip(Me.PictureBox3, "Fermer les Flux")

                ' The width here and the position below are saved in shared variables at opening
                ' time. Dragging or resizing the strip later does not update them.
                Flux_Form_Taille = Me.Width

                ' Principal gives up TopMost and Flux_Windows takes it, so the panel is drawn
                ' above the main window.
                Principal.TopMost = False
                Flux_Windows.TopMost = True

                Flux_Windows.Show()
                ' The panel is placed after Show, at this strip's position offset by Position_x
                ' and by Position_y + 49, the same offset MouseMove uses.
                Flux_Windows.Location = New Point(Me.Location.X + Position_x, Position_y + Me.Location.Y + 49)

                position_flux_form_x = Me.Location.X
                position_flux_form_y = Me.Location.Y
                flag_ouverture = 1
            Else

            End If
        End If

    End Sub

    ''' <summary>
    ''' Same toggle as TextBox1_Click, triggered from the label.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.Click
        choix_flux_a_afficher = sender

        choix_couleur()

        If (flag_ouverture = 1) Then

            PictureBox2.Visible = True
            For Each OneForm As FLux_Form In Principal.listeForms

                If Not IsNothing(OneForm) Then
                    OneForm.PictureBox3.Image = Drawing.Image.FromFile("images/Flux_ouvrir.png")
                End If
            Next

            ToolTip1.SetToolTip(Me.PictureBox3, "Voir les Flux")
            Flux_Windows.Close()
            flag_ouverture = 0
        Else
            If (flag_ouverture = 0) Then
                PictureBox3.Image = Drawing.Image.FromFile("images/Flux_reduire.png")
                ToolTip1.SetToolTip(Me.PictureBox3, "Fermer les Flux")

                Flux_Form_Taille = Me.Width

                Principal.TopMost = False
                Flux_Windows.TopMost = True

                Flux_Windows.Show()
                Flux_Windows.Location = New Point(Me.Location.X + Position_x, Position_y + Me.Location.Y + 49)

                position_flux_form_x = Me.Location.X
                position_flux_form_y = Me.Location.Y
                flag_ouverture = 1
            Else

            End If
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as TextBox1_Click, triggered from the open/close icon.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        choix_flux_a_afficher = sender

        choix_couleur()

        If (flag_ouverture = 1) Then

            PictureBox2.Visible = True
            For Each OneForm As FLux_Form In Principal.listeForms

                If Not IsNothing(OneForm) Then
                    OneForm.PictureBox3.Image = Drawing.Image.FromFile("images/Flux_ouvrir.png")
                End If
            Next
            ToolTip1.SetToolTip(Me.PictureBox3, "Voir les Flux")
            Flux_Windows.Close()
            flag_ouverture = 0
        Else
            If (flag_ouverture = 0) Then
                PictureBox3.Image = Drawing.Image.FromFile("images/Flux_reduire.png")
                ToolTip1.SetToolTip(Me.PictureBox3, "Fermer les Flux")

                Flux_Form_Taille = Me.Width

                Principal.TopMost = False
                Flux_Windows.TopMost = True

                Flux_Windows.Show()
                Flux_Windows.Location = New Point(Me.Location.X + Position_x, Position_y + Me.Location.Y + 49)

                position_flux_form_x = Me.Location.X
                position_flux_form_y = Me.Location.Y
                flag_ouverture = 1
            Else

            End If
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as TextBox1_Click, triggered from PictureBox1.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        choix_flux_a_afficher = sender

        choix_couleur()

        If (flag_ouverture = 1) Then

            PictureBox2.Visible = True
            For Each OneForm As FLux_Form In Principal.listeForms

                If Not IsNothing(OneForm) Then
                    OneForm.PictureBox3.Image = Drawing.Image.FromFile("images/Flux_ouvrir.png")
                End If
            Next
            ToolTip1.SetToolTip(Me.PictureBox3, "Voir les Flux")
            Flux_Windows.Close()
            flag_ouverture = 0
        Else
            If (flag_ouverture = 0) Then
                PictureBox3.Image = Drawing.Image.FromFile("images/Flux_reduire.png")
                ToolTip1.SetToolTip(Me.PictureBox3, "Fermer les Flux")

                Flux_Form_Taille = Me.Width

                Principal.TopMost = False
                Flux_Windows.TopMost = True

                Flux_Windows.Show()
                Flux_Windows.Location = New Point(Me.Location.X + Position_x, Position_y + Me.Location.Y + 49)

                position_flux_form_x = Me.Location.X
                position_flux_form_y = Me.Location.Y
                flag_ouverture = 1
            Else

            End If
        End If
    End Sub


    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub AjoutRSSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AjoutRSSToolStripMenuItem.Click

        ' Flux_Ajout keeps whatever colours the last choix_couleur call gave it.
        Flux_Ajout.Show()

    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click

    End Sub

    ''' <summary>
    ''' Re-reads the whole parameter file on each call, so a theme written to it takes effect at the
    ''' next Load or click. The first line picks one of eight themes, "1" to "8". Each theme is a
    ''' dark background with a lighter colour for the three menu items, applied to this strip,
    ''' Flux_Windows and Flux_Ajout. Any other value keeps the current colours, and so does an empty
    ''' file, which leaves data_principal(1) unchanged. Other strips in Principal.listeForms are not
    ''' recoloured here.
    ''' </summary>
    Public Sub choix_couleur()

        ' couleur générique modifiable via le fichier de paramètres, en mémoire (image dsmode jour et nuit)

        jj = 0

        FileOpen(1, chemin_para_princ, OpenMode.Input) 'ouverture puis lecture du fichier
        Do While Not EOF(1) 'tant que la fin n'est pas atteinte
            jj = jj + 1
            data_principal(jj) = LineInput(1) 'ecriture du tablleau de donnée 
        Loop
        FileClose(1)

        ' The tests are separate Ifs comparing exact strings, so a first line such as "1 " with a
        ' trailing space matches none of them.
        If (data_principal(1) = "1") Then
            Me.BackColor = Color.Black
            AjoutRSSToolStripMenuItem.BackColor = Color.Gray
            ActualiserToolStripMenuItem.BackColor = Color.Gray
            IconesToolStripMenuItem.BackColor = Color.Gray

            TextBox1.BackColor = Color.Black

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

        If (data_principal(1) = "2") Then
            Me.BackColor = Color.Maroon
            AjoutRSSToolStripMenuItem.BackColor = Color.LightCoral
            ActualiserToolStripMenuItem.BackColor = Color.LightCoral
            IconesToolStripMenuItem.BackColor = Color.LightCoral

            TextBox1.BackColor = Color.Maroon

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

        If (data_principal(1) = "3") Then
            Me.BackColor = Color.Chocolate
            AjoutRSSToolStripMenuItem.BackColor = Color.SandyBrown
            ActualiserToolStripMenuItem.BackColor = Color.SandyBrown
            IconesToolStripMenuItem.BackColor = Color.SandyBrown

            TextBox1.BackColor = Color.Chocolate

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

        If (data_principal(1) = "4") Then
            Me.BackColor = Color.Green
            AjoutRSSToolStripMenuItem.BackColor = Color.LimeGreen
            ActualiserToolStripMenuItem.BackColor = Color.LimeGreen
            IconesToolStripMenuItem.BackColor = Color.LimeGreen

            TextBox1.BackColor = Color.Green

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

        If (data_principal(1) = "5") Then
            Me.BackColor = Color.Teal
            AjoutRSSToolStripMenuItem.BackColor = Color.LightSeaGreen
            ActualiserToolStripMenuItem.BackColor = Color.LightSeaGreen
            IconesToolStripMenuItem.BackColor = Color.LightSeaGreen

            TextBox1.BackColor = Color.Teal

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

        If (data_principal(1) = "6") Then
            Me.BackColor = Color.Navy
            AjoutRSSToolStripMenuItem.BackColor = Color.RoyalBlue
            ActualiserToolStripMenuItem.BackColor = Color.RoyalBlue
            IconesToolStripMenuItem.BackColor = Color.RoyalBlue

            TextBox1.BackColor = Color.Navy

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

        If (data_principal(1) = "7") Then
            Me.BackColor = Color.Indigo
            AjoutRSSToolStripMenuItem.BackColor = Color.MediumPurple
            ActualiserToolStripMenuItem.BackColor = Color.MediumPurple
            IconesToolStripMenuItem.BackColor = Color.MediumPurple

            TextBox1.BackColor = Color.Indigo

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

        ' Theme 8 is the last one; any higher number falls through every test and leaves the
        ' colours as they were.
        If (data_principal(1) = "8") Then
            Me.BackColor = Color.Purple
            AjoutRSSToolStripMenuItem.BackColor = Color.Violet
            ActualiserToolStripMenuItem.BackColor = Color.Violet
            IconesToolStripMenuItem.BackColor = Color.Violet

            TextBox1.BackColor = Color.Purple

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

End Class
