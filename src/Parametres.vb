''' <summary>
''' Lets the user pick one of eight colour themes, applies it to the main window and its forms, and
''' saves it to the main settings file. On load it reads that file line by line into the shared
''' data_principal array, using the shared counter j. The apply button recolours Principal, each
''' FLux_Form in Principal.listeForms, Flux_Windows and Flux_Ajout. It then rereads the file and
''' rewrites it as the theme number followed by the file's current second and third lines. Both file
''' accesses use file number 1, and each closes it before the next opens it.
''' </summary>
Public Class Parametres

    Private Sub Parametres_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' j is shared rather than local, so it must be reset here; the first line then lands at
        ' index 1 and index 0 is never filled. This puts the file's second and third lines at
        ' indices 2 and 3, where Button2_Click reads them.
        j = 0
        ' File number 1 is the only handle this form uses. It must be closed before Button2_Click
        ' opens the same number again, because FileOpen rejects a number that is already open.
        FileOpen(1, chemin_para_princ, OpenMode.Input)
        While Not EOF(1)
            j = j + 1
            ' Each line overwrites whatever the array held at that position, and entries past the
            ' last line read keep their earlier values. After the loop j equals the number of
            ' lines read, for example 3 for a three-line file.
            data_principal(j) = LineInput(1)
        End While
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Applies the chosen theme and writes its number to the settings file. An empty selection
    ''' returns at once, with nothing recoloured and nothing saved, and text that matches no theme
    ''' name saves nothing.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Holds the theme number "1" to "8", in the same order as the combo box items. If the text
        ' matches no theme name, it stays empty.
        Dim a As String = ""
        ' The test is on ComboBox1.Text, not on a selected index, so whatever text the box holds
        ' reaches the theme tests. Only an exact theme name makes any block below run.
        If ComboBox1.Text = "" Then
            Exit Sub
        Else
            ' Principal, Flux_Windows and Flux_Ajout are recoloured only inside this loop. With no
            ' strip on the bar, the unshown default Flux_Form stands in for one, so they still are.
            For Each o As FLux_Form In If(nbr_form = 0, {Flux_Form}, Principal.listeForms)
                ' A Nothing entry is skipped without recolouring anything. If every entry is
                ' Nothing, or the list yields no entries, a stays empty and the method returns
                ' before the file is touched.
                If Not IsNothing(o) Then
                    ' The eight tests are separate If blocks, not ElseIf, but each compares the
                    ' whole text for equality. So "Violet" never matches "Violet Foncé", and at
                    ' most one block runs on each pass.
                    If (ComboBox1.Text = "Gris Foncé") Then
                        a = "1"
                        Principal.BackColor = Color.Black
                        Principal.MenuStrip1.BackColor = Color.Black
                        Principal.PictureBox1.BackColor = Color.Black
                        Principal.PictureBox2.BackColor = Color.Black
                        ' Every theme follows the same split: one dark colour for form, menu
                        ' strip, picture box, list and label backgrounds, and one lighter colour
                        ' for the menu items. Here the pair is Black and Gray.
                        Principal.AjoutDeFluxToolStripMenuItem.BackColor = Color.Gray
                        Principal.ParamétresToolStripMenuItem1.BackColor = Color.Gray
                        Principal.AProposToolStripMenuItem.BackColor = Color.Gray
                        Principal.AideToolStripMenuItem.BackColor = Color.Gray
                        Principal.QuitterToolStripMenuItem.BackColor = Color.Gray

                        ' Only these five assignments depend on o. The Principal, Flux_Windows and
                        ' Flux_Ajout lines set identical values on every pass, so with three
                        ' strips they run three times with the same end result as running once.
                        o.BackColor = Color.Black
                        o.AjoutRSSToolStripMenuItem.BackColor = Color.Gray
                        o.ActualiserToolStripMenuItem.BackColor = Color.Gray
                        o.IconesToolStripMenuItem.BackColor = Color.Gray
                        o.TextBox1.BackColor = Color.Black

                        ' Flux_Windows and Flux_Ajout are reached through their default instances,
                        ' not through o. All strips therefore share one Flux_Windows and one
                        ' Flux_Ajout colouring.
                        Flux_Windows.BackColor = Color.Black
                        Flux_Windows.lstItems.BackColor = Color.Black

                        Flux_Ajout.BackColor = Color.Black
                        Flux_Ajout.Label1.BackColor = Color.Black
                        Flux_Ajout.Label2.BackColor = Color.Black
                        Flux_Ajout.new_flux_ajout.BackColor = Color.Black

                    End If

                    ' Same layout as the block above, with Maroon for backgrounds and LightCoral
                    ' for menu items.
                    If (ComboBox1.Text = "Rouge Sombre") Then
                        a = "2"
                        Principal.BackColor = Color.Maroon
                        Principal.MenuStrip1.BackColor = Color.Maroon
                        Principal.PictureBox1.BackColor = Color.Maroon
                        Principal.PictureBox2.BackColor = Color.Maroon
                        Principal.AjoutDeFluxToolStripMenuItem.BackColor = Color.LightCoral
                        Principal.ParamétresToolStripMenuItem1.BackColor = Color.LightCoral
                        Principal.AProposToolStripMenuItem.BackColor = Color.LightCoral
                        Principal.AideToolStripMenuItem.BackColor = Color.LightCoral
                        Principal.QuitterToolStripMenuItem.BackColor = Color.LightCoral

                        o.BackColor = Color.Maroon
                        o.AjoutRSSToolStripMenuItem.BackColor = Color.LightCoral
                        o.ActualiserToolStripMenuItem.BackColor = Color.LightCoral
                        o.IconesToolStripMenuItem.BackColor = Color.LightCoral
                        o.TextBox1.BackColor = Color.Maroon


                        Flux_Windows.BackColor = Color.Maroon
                        Flux_Windows.lstItems.BackColor = Color.Maroon

                        Flux_Ajout.BackColor = Color.Maroon
                        Flux_Ajout.Label1.BackColor = Color.Maroon
                        Flux_Ajout.Label2.BackColor = Color.Maroon
                        Flux_Ajout.new_flux_ajout.BackColor = Color.Maroon
                    End If

                    ' Chocolate backgrounds with SandyBrown menu items.
                    If (ComboBox1.Text = "Marron") Then
                        a = "3"
                        Principal.BackColor = Color.Chocolate
                        Principal.MenuStrip1.BackColor = Color.Chocolate
                        Principal.PictureBox1.BackColor = Color.Chocolate
                        Principal.PictureBox2.BackColor = Color.Chocolate
                        Principal.AjoutDeFluxToolStripMenuItem.BackColor = Color.SandyBrown
                        Principal.ParamétresToolStripMenuItem1.BackColor = Color.SandyBrown
                        Principal.AProposToolStripMenuItem.BackColor = Color.SandyBrown
                        Principal.AideToolStripMenuItem.BackColor = Color.SandyBrown
                        Principal.QuitterToolStripMenuItem.BackColor = Color.SandyBrown



                        o.BackColor = Color.Chocolate
                        o.AjoutRSSToolStripMenuItem.BackColor = Color.SandyBrown
                        o.ActualiserToolStripMenuItem.BackColor = Color.SandyBrown
                        o.IconesToolStripMenuItem.BackColor = Color.SandyBrown
                        o.TextBox1.BackColor = Color.Chocolate


                        Flux_Windows.BackColor = Color.Chocolate
                        Flux_Windows.lstItems.BackColor = Color.Chocolate

                        Flux_Ajout.BackColor = Color.Chocolate
                        Flux_Ajout.Label1.BackColor = Color.Chocolate
                        Flux_Ajout.Label2.BackColor = Color.Chocolate
                        Flux_Ajout.new_flux_ajout.BackColor = Color.Chocolate
                    End If

                    ' Green backgrounds with LimeGreen menu items.
                    If (ComboBox1.Text = "Vert Sombre") Then
                        a = "4"
                        Principal.BackColor = Color.Green
                        Principal.MenuStrip1.BackColor = Color.Green
                        Principal.PictureBox1.BackColor = Color.Green
                        Principal.PictureBox2.BackColor = Color.Green
                        Principal.AjoutDeFluxToolStripMenuItem.BackColor = Color.LimeGreen
                        Principal.ParamétresToolStripMenuItem1.BackColor = Color.LimeGreen
                        Principal.AProposToolStripMenuItem.BackColor = Color.LimeGreen
                        Principal.AideToolStripMenuItem.BackColor = Color.LimeGreen
                        Principal.QuitterToolStripMenuItem.BackColor = Color.LimeGreen


                        o.BackColor = Color.Green
                        o.AjoutRSSToolStripMenuItem.BackColor = Color.LimeGreen
                        o.ActualiserToolStripMenuItem.BackColor = Color.LimeGreen
                        o.IconesToolStripMenuItem.BackColor = Color.LimeGreen
                        o.TextBox1.BackColor = Color.Green


                        Flux_Windows.BackColor = Color.Green
                        Flux_Windows.lstItems.BackColor = Color.Green

                        Flux_Ajout.BackColor = Color.Green
                        Flux_Ajout.Label1.BackColor = Color.Green
                        Flux_Ajout.Label2.BackColor = Color.Green
                        Flux_Ajout.new_flux_ajout.BackColor = Color.Green
                    End If

                    ' Teal backgrounds with LightSeaGreen menu items.
                    If (ComboBox1.Text = "Vert Bleu") Then
                        a = "5"
                        Principal.BackColor = Color.Teal
                        Principal.MenuStrip1.BackColor = Color.Teal
                        Principal.PictureBox1.BackColor = Color.Teal
                        Principal.PictureBox2.BackColor = Color.Teal
                        Principal.AjoutDeFluxToolStripMenuItem.BackColor = Color.LightSeaGreen
                        Principal.ParamétresToolStripMenuItem1.BackColor = Color.LightSeaGreen
                        Principal.AProposToolStripMenuItem.BackColor = Color.LightSeaGreen
                        Principal.AideToolStripMenuItem.BackColor = Color.LightSeaGreen
                        Principal.QuitterToolStripMenuItem.BackColor = Color.LightSeaGreen


                        o.BackColor = Color.Teal
                        o.AjoutRSSToolStripMenuItem.BackColor = Color.LightSeaGreen
                        o.ActualiserToolStripMenuItem.BackColor = Color.LightSeaGreen
                        o.IconesToolStripMenuItem.BackColor = Color.LightSeaGreen
                        o.TextBox1.BackColor = Color.Teal


                        Flux_Windows.BackColor = Color.Teal
                        Flux_Windows.lstItems.BackColor = Color.Teal

                        Flux_Ajout.BackColor = Color.Teal
                        Flux_Ajout.Label1.BackColor = Color.Teal
                        Flux_Ajout.Label2.BackColor = Color.Teal
                        Flux_Ajout.new_flux_ajout.BackColor = Color.Teal
                    End If

                    ' Navy backgrounds with RoyalBlue menu items.
                    If (ComboBox1.Text = "Bleu Foncé") Then
                        a = "6"
                        Principal.BackColor = Color.Navy
                        Principal.MenuStrip1.BackColor = Color.Navy
                        Principal.PictureBox1.BackColor = Color.Navy
                        Principal.PictureBox2.BackColor = Color.Navy
                        Principal.AjoutDeFluxToolStripMenuItem.BackColor = Color.RoyalBlue
                        Principal.ParamétresToolStripMenuItem1.BackColor = Color.RoyalBlue
                        Principal.AProposToolStripMenuItem.BackColor = Color.RoyalBlue
                        Principal.AideToolStripMenuItem.BackColor = Color.RoyalBlue
                        Principal.QuitterToolStripMenuItem.BackColor = Color.RoyalBlue


                        o.BackColor = Color.Navy
                        o.AjoutRSSToolStripMenuItem.BackColor = Color.RoyalBlue
                        o.ActualiserToolStripMenuItem.BackColor = Color.RoyalBlue
                        o.IconesToolStripMenuItem.BackColor = Color.RoyalBlue
                        o.TextBox1.BackColor = Color.Navy


                        Flux_Windows.BackColor = Color.Navy
                        Flux_Windows.lstItems.BackColor = Color.Navy

                        Flux_Ajout.BackColor = Color.Navy
                        Flux_Ajout.Label1.BackColor = Color.Navy
                        Flux_Ajout.Label2.BackColor = Color.Navy
                        Flux_Ajout.new_flux_ajout.BackColor = Color.Navy
                    End If

                    ' Indigo backgrounds with MediumPurple menu items.
                    If (ComboBox1.Text = "Violet") Then
                        a = "7"
                        Principal.BackColor = Color.Indigo
                        Principal.MenuStrip1.BackColor = Color.Indigo
                        Principal.PictureBox1.BackColor = Color.Indigo
                        Principal.PictureBox2.BackColor = Color.Indigo
                        Principal.AjoutDeFluxToolStripMenuItem.BackColor = Color.MediumPurple
                        Principal.ParamétresToolStripMenuItem1.BackColor = Color.MediumPurple
                        Principal.AProposToolStripMenuItem.BackColor = Color.MediumPurple
                        Principal.AideToolStripMenuItem.BackColor = Color.MediumPurple
                        Principal.QuitterToolStripMenuItem.BackColor = Color.MediumPurple


                        o.BackColor = Color.Indigo
                        o.AjoutRSSToolStripMenuItem.BackColor = Color.MediumPurple
                        o.ActualiserToolStripMenuItem.BackColor = Color.MediumPurple
                        o.IconesToolStripMenuItem.BackColor = Color.MediumPurple
                        o.TextBox1.BackColor = Color.Indigo


                        Flux_Windows.BackColor = Color.Indigo
                        Flux_Windows.lstItems.BackColor = Color.Indigo

                        Flux_Ajout.BackColor = Color.Indigo
                        Flux_Ajout.Label1.BackColor = Color.Indigo
                        Flux_Ajout.Label2.BackColor = Color.Indigo
                        Flux_Ajout.new_flux_ajout.BackColor = Color.Indigo
                    End If

                    ' Last of the eight themes, with Purple backgrounds and Violet menu items.
                    ' Text that passes this block unmatched leaves a as it was.
                    If (ComboBox1.Text = "Violet Foncé") Then
                        a = "8"
                        Principal.BackColor = Color.Purple
                        Principal.MenuStrip1.BackColor = Color.Purple
                        Principal.PictureBox1.BackColor = Color.Purple
                        Principal.PictureBox2.BackColor = Color.Purple
                        Principal.AjoutDeFluxToolStripMenuItem.BackColor = Color.Violet
                        Principal.ParamétresToolStripMenuItem1.BackColor = Color.Violet
                        Principal.AProposToolStripMenuItem.BackColor = Color.Violet
                        Principal.AideToolStripMenuItem.BackColor = Color.Violet
                        Principal.QuitterToolStripMenuItem.BackColor = Color.Violet

                        o.BackColor = Color.Purple
                        o.AjoutRSSToolStripMenuItem.BackColor = Color.Violet
                        o.ActualiserToolStripMenuItem.BackColor = Color.Violet
                        o.IconesToolStripMenuItem.BackColor = Color.Violet
                        o.TextBox1.BackColor = Color.Purple


                        Flux_Windows.BackColor = Color.Purple
                        Flux_Windows.lstItems.BackColor = Color.Purple

                        Flux_Ajout.BackColor = Color.Purple
                        Flux_Ajout.Label1.BackColor = Color.Purple
                        Flux_Ajout.Label2.BackColor = Color.Purple
                        Flux_Ajout.new_flux_ajout.BackColor = Color.Purple
                    End If

                End If

            Next
            ' Reached only after the loop, so a holds the number set by the matching block.
            ' Returning when a is empty stops an unmatched name from overwriting the saved theme
            ' with an empty first line.
            If a = "" Then Exit Sub

            ' The file is read again rather than relying on what Parametres_Load stored. The
            ' second and third lines written back are therefore the ones in the file at the moment
            ' of saving.
            j = 0

            FileOpen(1, chemin_para_princ, OpenMode.Input)
            'charge le data principal dans data_principal
            While Not EOF(1)
                j = j + 1
                data_principal(j) = LineInput(1)
            End While
            FileClose(1)

            ' Only three lines are rebuilt: the theme number, then the file's second and third
            ' lines, each ending in a newline. Any fourth or later line in the file is dropped
            ' when it is rewritten below.
            tout = ""
            'construit le nouveau tout à partir des données génériques et du data_principal
            tout = tout + a + vbNewLine
            ' Example: a file holding "2", "X", "Y" with "Bleu Foncé" chosen gives tout = "6",
            ' newline, "X", newline, "Y", newline. With fewer than three lines in the file, index
            ' 2 or 3 still holds whatever an earlier read left there.
            tout = tout + data_principal(2) + vbNewLine
            tout = tout + data_principal(3) + vbNewLine


            ' OpenMode.Output empties the file before writing. The Input handle on number 1 must
            ' therefore already be closed, as it is just above.
            FileOpen(1, chemin_para_princ, OpenMode.Output)
            ' Print writes tout exactly as built and adds no line ending of its own. The file
            ' therefore ends with the newline that follows the third line.
            Print(1, tout)
            FileClose(1)

        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Closing saves nothing. The theme is written only by Button2_Click, so colours applied
        ' there stay on screen and in the file after this form closes.
        Me.Close()
    End Sub
End Class
