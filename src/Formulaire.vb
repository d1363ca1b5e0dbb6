Public Class Formulaire

    ''' <summary>
    ''' Showing the form first keeps it visible behind the prompts that Saisie opens.
    ''' </summary>
    Private Sub Formulaire_Load(ByVal sender As System.Object,
                                ByVal e As System.EventArgs) Handles MyBase.Load

        ' Affichage de la form
        Me.Visible = False ' sous Mono, Show ne fait rien pendant Load si la form n'est pas d'abord masquée
        Me.Show()

        ' Saisie des notes
        Saisie()

    End Sub

    Private Sub btnCalculer_Click(ByVal sender As System.Object,
                                  ByVal e As System.EventArgs) Handles btnCalculer.Click

        Dim Notes As String
        Dim aNotes() As String
        Dim ValeurNotes() As Double
        Dim Nb_Notes As Integer
        Dim Moy As Double
        Dim Varr As Double
        Dim Sommei As Double
        Dim Sommei2 As Double
        Dim Sigma As Double
        Dim idx As Integer

        ' Lecture de toutes les notes saisies
        Notes = tbxNotes.Text

        ' Test : Existe -t'il quelque chose à traiter
        ' Si OUI -> Traitement
        ' Sinon -> message
        If Not Notes = "" Then
            ' Explosion de la chaine de toutes les notes saisies dans le tableau aNotes()
            aNotes = Notes.Split(";"c)
            ' Récupération du nombre de notes saisies
            Nb_Notes = aNotes.Length
            ' The upper bound is Nb_Notes - 1, giving one slot per note.
            ReDim ValeurNotes(Nb_Notes - 1)

            ' Retour dans le tableau ValeurNotes() de toutes les valeurs des notes saisies
            For idx = 0 To Nb_Notes - 1
                ' Each piece is converted using the current culture, so a note must be a number
                ' without ";", for example "12,5" under a French culture.
                ValeurNotes(idx) = aNotes(idx)
            Next

            ' Boucle de calcul qui assure la somme des notes en cours (variable Sommei) ainsi que la somme des notes à la puissance deux (variable Sommei2)
            ' pour la variance
            Sommei = 0
            Sommei2 = 0
            ' One pass gives both sums. Example: 10;14 gives sum 24, squares 296, mean 12,
            ' variance 148 - 144 = 4 (divided by n, not n - 1), standard deviation 2.
            For idx = 0 To Nb_Notes - 1
                Sommei = Sommei + ValeurNotes(idx)
                Sommei2 = Sommei2 + ValeurNotes(idx) ^ 2
            Next

            ' Calcul de la moyenne : addition des notes divisé par le nombre de notes
            Moy = Sommei / Nb_Notes

            ' Calcul de la variance : Moyenne des carrés - carré de la moyenne
            Varr = 1 / Nb_Notes * Sommei2 - Moy ^ 2

            ' Calcul de l'écart-type
            Sigma = Varr ^ 0.5

            ' Affichage des résultats
            tbxMoy.Text = Math.Round(Moy, 2)
            tbxVar.Text = Math.Round(Varr, 2)
            ' Math.Round rounds midpoints to even, so 0.125 shows as 0.12.
            tbxSigma.Text = Math.Round(Sigma, 2)

        Else
            ' Message en cas de traitement sans notes
            MsgBox("Traitement impossible : aucune note n'est saisie !")
        End If
    End Sub

    Private Sub btnNouvelleSaisie_Click(ByVal sender As System.Object,
                                        ByVal e As System.EventArgs) Handles btnNouvelleSaisie.Click

        ' RAZ des toutes les textbox
        tbxNotes.Clear()
        tbxMoy.Clear()
        tbxVar.Clear()
        tbxSigma.Clear()

        ' Nouvelle saisie des notes
        Call Saisie()

    End Sub

End Class
