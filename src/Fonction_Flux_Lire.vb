Module Fonction_Flux_Lire

    Function Lire_Flux()
        Dim cpt_b As Integer
        Dim NomFac As String
        NomFac = ""
        cpt_b = 0
        '-------Charger les FLUX (Les ADRESSES RSS dans le fichier texte)
        '--- TEST : y à t-il des FLUX dans le fichier ???
        NomFac = "flux\liste_flux.fic"
        If IO.File.Exists(NomFac) Then
            'Si non vide...
            cpt_b = -1
            cpt_flux = 0
            FileOpen(1, NomFac, OpenMode.Input)
            Do While Not EOF(1)
                cpt_b = cpt_b + 1
                data(cpt_b) = LineInput(1)
            Loop
            FileClose(1)
            ' cpt_b starts at -1, so this is the last filled index of data, or -1 for an empty
            ' file.
            cpt_flux = cpt_b 'nbr exacte de livres dans la liste... (pas utile ici...)
        Else
            '--- si aucun FLUX dans le fichier...
            FileOpen(1, NomFac, OpenMode.Output)
            ' Opening for Output creates the missing file, left empty.
            Print(1, "")
            FileClose(1)
        End If
    End Function

End Module
