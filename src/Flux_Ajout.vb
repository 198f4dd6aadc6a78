Imports System.Net

Public Class Flux_Ajout
    Private WithEvents RssReader As RSS.RssReader
    Dim RssFeed As RSS.RssFeed

    Private Sub new_flux_valider_Click(sender As Object, e As EventArgs) Handles new_flux_ajout.Click
        If text_url_flux.Text = "" Then
            MessageBox.Show("Erreur:" & vbLf & "Pas de lien RRS dans le Champs..." & vbLf & vbLf & "- Veuillez recommencer...")
            text_url_flux.Text = ""
            text_url_flux.Select(text_url_flux.Text.Length, 0)
            text_url_flux.Focus()
            Exit Sub
        End If
        ' Mid is 1-based and compares case-sensitively, so "https" passes but "HTTP" is rejected.
        If Mid(text_url_flux.Text, 1, 4) = "http" Then
        Else
            MessageBox.Show("Erreur:" & vbLf & "Vous n'avez saisie une Adresse RSS valide..." & vbLf & vbLf & "- Veuillez recommencer...")
            text_url_flux.Text = ""
            text_url_flux.Select(text_url_flux.Text.Length, 0)
            text_url_flux.Focus()
            Exit Sub
        End If
        Dim objRequest As System.Net.WebRequest
        Dim objResponse As System.Net.WebResponse
        Try
            ' A malformed address or an unknown scheme throws here, and any failure or error
            ' status raises WebException below; past this point the address answered.
            objRequest = System.Net.WebRequest.Create(text_url_flux.Text)
            objResponse = objRequest.GetResponse
            objResponse.Close()
        Catch ex As Exception
            MessageBox.Show("Erreur:" & vbLf & "Ce lien RSS n'est pas Valide ou ne fonctionne pas..." & vbLf & vbLf & "- Veuillez recommencer...")
            text_url_flux.Text = ""
            text_url_flux.Select(text_url_flux.Text.Length, 0)
            text_url_flux.Focus()
            Exit Sub
        End Try
        '-- cas general
        Dim cpt_a As Integer = -1
        '----- Lecture du Fichier source pour prendre en charge pour copier dans un TEMP
        cpt_flux = 0
        ' Lines fill data from index 0, so data must hold every line of the file.
        FileOpen(1, nom_fichier, OpenMode.Input)
        Do While Not EOF(1)
            cpt_a = cpt_a + 1
            data(cpt_a) = LineInput(1)
        Loop
        FileClose(1)
        ' cpt_a ends at the last index: 3 lines give cpt_a = 2 and cpt_flux = 3.
        cpt_flux = cpt_a + 1
        tout = ""
        For cpt_a = 0 To cpt_flux - 1
            tout = tout & data(cpt_a) & vbCrLf
        Next
        '---- Prendre en charge du nouveau livre --> ecriture dans tout....
        tout = tout & text_url_flux.Text & vbCrLf
        '----- RE-ECRIRE-> [TOUT] dans le FICHIER --> Ecrasement complet
        FileOpen(1, nom_fichier, OpenMode.Output)
        ' Output mode empties the file first, so tout must carry every old line plus the new one.
        Print(1, tout)
        FileClose(1)
        Me.Close()
    End Sub


    Private Sub Flux_Ajout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub


End Class
