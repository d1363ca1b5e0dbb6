Imports System.Globalization
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports ExempleParamStat
Imports Xunit

' Drives the program through its default form, My.Forms.Formulaire, answering each modal InputBox
' or MsgBox with the next of the queued answers: the note to type, or the button to press. A MsgBox's
' text is read from msgbox_text, the field of Mono's message box form that holds it.
Public Class FormulaireTests
    Implements IDisposable

    ''' <summary>
    ''' Answers waiting for the dialogs, taken first in, first out by minuteur_Tick, one per dialog.
    ''' </summary>
    Private ReadOnly reponses As New Queue(Of String)
    ''' <summary>
    ''' Text of each dialog answered, in order: the prompt label of an InputBox or the message of a
    ''' MsgBox, so tests can check the order of the dialogs.
    ''' </summary>
    Private ReadOnly vus As New List(Of String)
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread, so it keeps firing while a modal dialog runs
    ''' its own message loop.
    ''' </summary>
    Private WithEvents minuteur As New Windows.Forms.Timer With {.Interval = 50}
    ''' <summary>
    ''' Stops a tick that comes before the answered dialog has closed from answering that same
    ''' dialog twice.
    ''' </summary>
    Private dernier As Form
    ''' <summary>
    ''' Captured when the test starts so Dispose can restore it after a test switches to fr-FR.
    ''' </summary>
    Private ReadOnly culture As CultureInfo = Thread.CurrentThread.CurrentCulture

    Private Shared ReadOnly Property Fenetre As Formulaire
        Get
            Return ExempleParamStat.My.Forms.Formulaire
        End Get
    End Property

    ' Mean, variance and standard deviation as the form shows them.
    Private Shared Function Resultats() As String()
        Return {Fenetre.tbxMoy.Text, Fenetre.tbxVar.Text, Fenetre.tbxSigma.Text}
    End Function

    Private Sub Repondre(ParamArray textes() As String)
        For Each texte In textes
            reponses.Enqueue(texte)
        Next
        minuteur.Start()
    End Sub

    Private Sub Demarrer(ParamArray textes() As String)
        Repondre(textes)
        ' The asserts right after Demarrer rely on the queued dialogs opening and being answered
        ' while Show runs.
        Fenetre.Show()
    End Sub

    Private Sub minuteur_Tick(sender As Object, e As EventArgs) Handles minuteur.Tick
        ' The last visible modal form open is taken as the dialog now on screen.
        Dim dialogue = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        ' With the queue empty, an unexpected dialog stays open rather than getting a wrong
        ' answer.
        If dialogue Is Nothing OrElse dialogue Is dernier OrElse reponses.Count = 0 Then Return
        dernier = dialogue
        Dim saisie = dialogue.Controls.OfType(Of TextBox)().FirstOrDefault()
        Dim reponse = reponses.Dequeue()
        ' A dialog without a TextBox is handled as a MsgBox, and the answer is a button caption
        ' such as "Yes"; First throws if no button has that caption.
        If saisie Is Nothing Then
            vus.Add(dialogue.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialogue))
            dialogue.Controls.OfType(Of Button)().First(Function(b) b.Text = reponse).PerformClick()
        Else
            ' For an InputBox, the answer is typed and AcceptButton is clicked, so "" submits an
            ' empty note.
            vus.Add(dialogue.Controls.OfType(Of Label)().First().Text)
            saisie.Text = reponse
            CType(dialogue.AcceptButton, Button).PerformClick()
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        minuteur.Dispose()
        ' Closing the default instance lets the next test work on a new Formulaire.
        Fenetre.Close()
        Thread.CurrentThread.CurrentCulture = culture
    End Sub

    <Fact>
    Public Sub Demarrage_SaisitLesNotesJointesParPointVirgule()
        ' Four dialogs: first note, "more?" Yes, next note, "more?" No.
        Demarrer("10", "Yes", "14", "No")

        Assert.Equal("10;14", Fenetre.tbxNotes.Text)
        Assert.Equal({"Saisissez la 1ère note, SVP", "Voulez-vous saisir d'autres notes ?",
                      "Saisissez la note, SVP", "Voulez-vous saisir d'autres notes ?"}, vus)
    End Sub

    <Fact>
    Public Sub Calculer_DonneMoyenneVarianceEcartTypeSelonLaCulture()
        ' An empty first note ends start-up after one dialog.
        Demarrer("")
        Fenetre.tbxNotes.Text = "10;14"
        Fenetre.btnCalculer.PerformClick()
        ' Mean of 10 and 14 is 12, and ((−2)² + 2²) / 2 gives variance 4, so the deviation is 2.
        Assert.Equal({"12", "4", "2"}, Resultats())

        Thread.CurrentThread.CurrentCulture = New CultureInfo("fr-FR")
        Fenetre.tbxNotes.Text = "9,5;10,5"
        Fenetre.btnCalculer.PerformClick()
        ' In fr-FR, 9,5 and 10,5 give mean 10, variance (0,25 + 0,25) / 2 = 0,25 and deviation
        ' 0,5.
        Assert.Equal({"10", "0,25", "0,5"}, Resultats())
    End Sub

    <Fact>
    Public Sub NouvelleSerie_EffaceTout_PuisRemplaceLesNotes()
        Demarrer("10", "No")
        Fenetre.btnCalculer.PerformClick()
        ' Answers are queued before the click because the button opens its dialogs modally.
        Repondre("8", "Yes", "12", "No")
        Fenetre.btnNouvelleSaisie.PerformClick()

        Assert.Equal("8;12", Fenetre.tbxNotes.Text)
        Assert.Equal({"", "", ""}, Resultats())
    End Sub

    <Fact>
    Public Sub Saisie_NoteVideApresOui_AvertitEtRedemande()
        Demarrer("10", "Yes", "", "OK", "No")

        Assert.Equal("10", Fenetre.tbxNotes.Text)
        ' vus(0) is the first prompt, vus(1) the question, vus(2) the prompt and vus(3) the
        ' warning.
        Assert.Equal("Vous n'avez saisi aucune valeur !", vus(3))
        Assert.Equal("Voulez-vous saisir d'autres notes ?", vus(4))
    End Sub

    <Fact>
    Public Sub Saisie_PremiereNoteVide_LaisseLesNotes_EtCalculerSansNoteAvertit()
        Demarrer("")
        Fenetre.tbxNotes.Text = "10;14"
        Repondre("")
        Saisie()
        Assert.Equal("10;14", Fenetre.tbxNotes.Text)
        ' Skip(1) leaves out the start-up prompt, so Saisie showed exactly one dialog.
        Assert.Single(vus.Skip(1))

        Fenetre.tbxNotes.Clear()
        Repondre("OK")
        Fenetre.btnCalculer.PerformClick()
        Assert.Equal("Traitement impossible : aucune note n'est saisie !", vus.Last())
        Assert.Equal({"", "", ""}, Resultats())
    End Sub

End Class
