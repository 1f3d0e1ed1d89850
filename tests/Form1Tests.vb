' Joue Form1 comme un joueur : ses contrôles, ses menus, et un Timer qui répond aux
' dialogues modaux (InputBox, MessageBox) qu'il trouve dans Application.OpenForms.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Form under test. Each test gets a fresh one, because xUnit builds a new Form1Tests for every
    ''' Fact. Show makes its controls and menus respond to PerformClick.
    ''' </summary>
    Private ReadOnly f As New Form1()
    ''' <summary>
    ''' Replies for input dialogs, used in order. Choose queues a reply before clicking, because the
    ''' dialog opens inside PerformClick and the timer takes the reply from here.
    ''' </summary>
    Private ReadOnly answers As New Queue(Of String)
    Private ReadOnly messages As New List(Of String) 'titres des MessageBox vus
    ''' <summary>
    ''' The WinForms timer keeps ticking during a modal dialog's message loop. This is what unblocks
    ''' a PerformClick that is waiting on a dialog.
    ''' </summary>
    Private WithEvents Answerer As New Timer With {.Interval = 50}

    Public Sub New()
        f.Show()
        Answerer.Start()
    End Sub

    ''' <summary>
    ''' A modal form that has a TextBox gets the next queued reply. Any other modal form has its
    ''' title recorded in messages. Clicking AcceptButton closes the dialog. If the queue is empty,
    ''' Dequeue throws.
    ''' </summary>
    Private Sub Answerer_Tick(sender As Object, e As EventArgs) Handles Answerer.Tick
        ' ToList takes a snapshot, since closing dialogs changes OpenForms during the loop.
        For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToList()
            If dialog.Modal Then
                Dim box = dialog.Controls.OfType(Of TextBox).FirstOrDefault()
                If box Is Nothing Then messages.Add(dialog.Text) Else box.Text = answers.Dequeue()
                dialog.AcceptButton.PerformClick()
            End If
        Next
    End Sub

    Private Sub Choose(item As String, Optional reply As String = Nothing)
        If reply IsNot Nothing Then answers.Enqueue(reply)
        ' Only top-level items and their direct submenus are searched. Every item whose text
        ' matches is clicked.
        For Each menu As ToolStripMenuItem In f.MainMenuStrip.Items
            If menu.Text = item Then menu.PerformClick()
            For Each entry As ToolStripItem In menu.DropDownItems
                If entry.Text = item Then entry.PerformClick()
            Next
        Next
    End Sub

    Private Sub Guess(text As String)
        f.Controls("tbprop").Text = text
        ' Callers may pass an Integer such as f.Nombre + 1. It is converted to String implicitly.
        CType(f.Controls("Button1"), Button).PerformClick()
    End Sub

    Private Function Shown(name As String) As String
        Return f.Controls(name).Text
    End Function

    Private Sub Wait(milliseconds As Integer)
        Dim until = Now.AddMilliseconds(milliseconds)
        Do While Now < until
            ' DoEvents keeps the form's timers and Answerer running. A bare Sleep would freeze
            ' them.
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Answerer stops first so no tick runs on forms that are closing. Every open form is then
        ' closed, Form2 included.
        Answerer.Stop()
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
            form.Close()
        Next
    End Sub

    <Fact>
    Public Sub Demarrage_TireLeNombreEntre1Et10()
        Assert.InRange(f.Nombre, 1, 10)
    End Sub

    <Fact>
    Public Sub Propositions_DonnentLeVerdictEtComptentLesCoups()
        ' Guessing Nombre+1 gives "trop grand" and Nombre-1 gives "trop petit". The counter goes
        ' 1, 2, 3. The win clears tbprop and shows one "gold nimber" message.
        Guess(f.Nombre + 1)
        Assert.Equal({"trop grand", "1"}, {Shown("tbverdicte"), Shown("nbTry")})
        Guess(f.Nombre - 1)
        Assert.Equal({"trop petit", "2"}, {Shown("tbverdicte"), Shown("nbTry")})
        Guess(f.Nombre)
        Assert.Equal({"GG WP !", "3", ""}, {Shown("tbverdicte"), Shown("nbTry"), Shown("tbprop")})
        Assert.Equal({"gold nimber"}, messages)
    End Sub

    <Fact>
    Public Sub PropositionVide_DemandeUnNombreSansCompter()
        ' An empty guess shows "gold number", and the counter stays at 0.
        Guess("")
        Assert.Equal({"gold number"}, messages)
        Assert.Equal({"", "0"}, {Shown("tbverdicte"), Shown("nbTry")})
    End Sub

    <Fact>
    Public Sub SaisirNombreMystere_FixeLeNombreAJuger()
        Choose("saisir nombre mystère", "42")
        ' The empty reply leaves 42 in place, so guessing 42 wins.
        Choose("saisir nombre mystère", "")
        Guess("42")
        Assert.Equal("GG WP !", Shown("tbverdicte"))
    End Sub

    <Fact>
    Public Sub AugmenterLaBorneMax_ValentPourLaNouvellePartie()
        Choose("augmenter la borne max", "1")
        ' "abc" leaves the max at 1, so the new draw can only be 1.
        Choose("augmenter la borne max", "abc")
        Choose("nouvelle partie")
        Assert.Equal(1, f.Nombre)
    End Sub

    <Fact>
    Public Sub NouvellePartie_RemetLeCompteurEtLesChamps()
        Guess(f.Nombre + 1)
        Guess(f.Nombre + 1)
        f.Controls("tbprop").Text = "4"
        Choose("nouvelle partie")
        Assert.Equal({"", "", "0"}, {Shown("tbprop"), Shown("tbverdicte"), Shown("nbTry")})
        ' A limit of 3, one miss, then a new game: the counter is expected to show the full 3
        ' again.
        Choose("limite de coup", "3")
        Guess(f.Nombre + 1)
        Choose("nouvelle partie")
        Assert.Equal("3", Shown("nbTry"))
    End Sub

    <Fact>
    Public Sub LimiteDeCoupDe1_DecompteJusquA0PuisRefuse()
        Choose("limite de coup", "1")
        Assert.Equal("1", Shown("nbTry"))
        Guess(f.Nombre + 1)
        Assert.Equal("0", Shown("nbTry"))
        ' The empty reply keeps the limit at 1. With 0 tries left, even the right number keeps the
        ' old "trop grand" verdict and only shows "gold number".
        Choose("limite de coup", "")
        Guess(f.Nombre)
        Assert.Equal({"trop grand", "0"}, {Shown("tbverdicte"), Shown("nbTry")})
        Assert.Equal({"gold number"}, messages)
    End Sub

    <Fact>
    Public Sub LimiterLeTemps_PrevientUneFoisParPartieNonGagneeATemps()
        ' A 1 s limit warns once in 2.5 s, not repeatedly. A win in time shows only "gold nimber".
        ' After the replies "" and then "0", no further warning comes.
        Choose("limitter le temps", "1")
        Wait(2500)
        Assert.Equal({"gold number"}, messages)
        Choose("nouvelle partie")
        Guess(f.Nombre)
        Wait(1500)
        Assert.Equal({"gold number", "gold nimber"}, messages)
        Choose("nouvelle partie")
        Wait(1500)
        Assert.Equal({"gold number", "gold nimber", "gold number"}, messages)
        Choose("limitter le temps", "")
        Choose("nouvelle partie")
        Choose("limitter le temps", "0")
        Wait(1500)
        Assert.Equal({"gold number", "gold nimber", "gold number"}, messages)
    End Sub

    <Fact>
    Public Sub APropos_MontreLeJeuEtSonAuteur()
        Choose("a propos...")
        ' Form2's label is built from the assembly Title and CompanyName, so it should contain the
        ' title "TPgoldnumber".
        Dim about = Application.OpenForms("Form2")
        Assert.Equal("a propos...", about.Text)
        Assert.Contains("TPgoldnumber", about.Controls("Label1").Text)
    End Sub
End Class
