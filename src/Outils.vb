Module Outils

    ''' <summary>
    ''' Writes into tbxNotes of the default Formulaire instance, the main form, joining notes with
    ''' ";" so btnCalculer_Click can split them back.
    ''' </summary>
    Public Sub Saisie()
        Dim reponse As MsgBoxResult
        Dim note As String

        ' Saisie de la 1ère note dans une variable temporaire
        note = InputBox("Saisissez la 1ère note, SVP", "Saisie des notes")

        ' Affichage de la note saisie dans la textbox (uniquement lorsque une note
        ' a bien été saisie)
        If Not note = "" Then

            ' Affichage de la 1ère note saisie
            My.Forms.Formulaire.tbxNotes.Text = note
            ' Only No ends the loop; an empty answer after Yes shows a message and asks again. An
            ' empty first note skips the loop and leaves tbxNotes unchanged.
            Do
                ' Possibilité de saisir d'autres notes
                reponse = MsgBox("Voulez-vous saisir d'autres notes ?", MsgBoxStyle.YesNo, "Saisie des notes")
                ' Si l'utilisateur ne veut pas saisir d'autres notes -> on sort de la boucle
                If reponse = vbYes Then
                    note = InputBox("Saisissez la note, SVP", "Saisie des notes")
                    ' Tests de contrôle : Note doit forcément exister
                    ' note est cumulée dans la textbox, séparées par un ";" (point-virgule)
                    If note = "" Then
                        MsgBox("Vous n'avez saisi aucune valeur !")
                    Else
                        ' cumul des notes suivantes
                        My.Forms.Formulaire.tbxNotes.Text = My.Forms.Formulaire.tbxNotes.Text & ";" & note
                    End If
                End If
            Loop Until reponse = vbNo
        End If
    End Sub

End Module
