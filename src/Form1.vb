Public Class Form1
    Public Nombre As Long
    Public Max As Long = 10
    Public Nbcoups As Integer = 0
    Public Temps As Integer = 0

    Private Sub FrmStart_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Initialisation/démarrage formulaire dans FRMStart-Load 
        'Création d'un procédure pour une nouvelle partie
        Randomize()
        ' Rnd is in [0,1), so this gives 1..Max. With Max = 10, Rnd 0 gives 1 and Rnd 0.99 gives
        ' 10.
        Nombre = CInt(Int((Max * Rnd()) + 1))
    End Sub


    Private Sub tbprop_TextChanged(sender As Object, e As EventArgs) Handles tbprop.TextChanged
        'fonction vide mais si je la delete on a des erreur donc c'est obligatoire.
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'création bouton de validation de la proposition
        'et affichage verdicte(trop grand ou trop petit)

        'si le nombre de coups ne vaut RIEN (l'option "parametrer le nombre max de coup n'a pas été activé par l'utilisateur donc pas de limitation de coup
        If Nbcoups > 0 Then
            If tbprop.Text = "" Then
                MessageBox.Show("rentré un nombre!!", "gold number")
            ElseIf nbTry.Text = "0" Then
                MessageBox.Show("plus de coups !", "gold number")
            ElseIf Val(tbprop.Text) > Nombre Then
                tbverdicte.Text = "trop grand"
                tbprop.Text = ""
                ' The label text is converted to a number for the subtraction, so nbTry must
                ' always hold digits.
                nbTry.Text = nbTry.Text - 1
            ElseIf Val(tbprop.Text) < Nombre Then
                tbverdicte.Text = "trop petit"
                tbprop.Text = ""
                nbTry.Text = nbTry.Text - 1
            Else
                tbverdicte.Text = "GG WP !"
                Timer1.Stop()
                MessageBox.Show("AND IS NAME IS GOLD NUMBER TULUTU TUTULUTU", "gold nimber")
                tbprop.Text = ""
                nbTry.Text = nbTry.Text - 1
            End If
        Else
            If tbprop.Text = "" Then
                MessageBox.Show("rentré un nombre!!", "gold number")
            ElseIf Val(tbprop.Text) > Nombre Then
                tbverdicte.Text = "trop grand"
                tbprop.Text = ""
                nbTry.Text = nbTry.Text + 1

            ElseIf Val(tbprop.Text) < Nombre Then
                tbverdicte.Text = "trop petit"
                tbprop.Text = ""
                nbTry.Text = nbTry.Text + 1
            Else
                tbverdicte.Text = "GG WP !"
                Timer1.Stop()
                MessageBox.Show("AND IS NAME IS GOLD NUMBER TULUTU TUTULUTU", "gold nimber")
                tbprop.Text = ""
                nbTry.Text = nbTry.Text + 1

            End If

        End If

    End Sub

    Private Sub QuitterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuitterToolStripMenuItem.Click
        'création d'un bouton de sortie(terminer)
        End
    End Sub

    Private Sub SaisirNombreMystèreToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaisirNombreMystèreToolStripMenuItem.Click
        'saisir nb mystére
        'Permettre a l'utilisateur de choisir le nb mystere
        'Permettre au developpeur de le rentré a la main
        'ProgRandomisation
        Dim saisie = InputBox("Saisir le Nombre mystère  :", "Gold Number", , , )
        If IsNumeric(saisie) Then Nombre = saisie
    End Sub
    Private Sub NouvellePartieToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NouvellePartieToolStripMenuItem.Click
        'creation de touche de menu pour créer une nouvelle partie
        Randomize()
        ' Uses the current Max, so a new maximum only takes effect from here. nbTry restarts
        ' from the limit (0 without one).
        Nombre = CInt(Int((Max * Rnd()) + 1))
        nbTry.Text = Nbcoups
        tbprop.Text = ""
        tbverdicte.Text = ""
        Timer1.Stop()
        If Temps > 0 Then Timer1.Start()
    End Sub

    Private Sub AProposToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AProposToolStripMenuItem.Click
        'création d'un menu pour faire apparaitre l'auteur du MATERIEL
        Form2.Show()
    End Sub

    Private Sub AugmenterLaBorneMaxToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AugmenterLaBorneMaxToolStripMenuItem.Click
        ' Cancel returns "", which, like any non-numeric entry, leaves Max as it is.
        Dim saisie = InputBox("saisir un nouveau max", "gold number", , , )
        If IsNumeric(saisie) Then Max = saisie
    End Sub

    Private Sub LimiteDeCoupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LimiteDeCoupToolStripMenuItem.Click
        'option sous menu pour choisir nb de coups
        Dim saisie = InputBox("saisir nombre de coup max", "gold number", , , )
        If Not IsNumeric(saisie) Then Exit Sub
        Nbcoups = saisie
        ' nbTry starts from the limit, and the first branch counts it down.
        nbTry.Text = Nbcoups

    End Sub

    Private Sub LimitterLeTempsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LimitterLeTempsToolStripMenuItem.Click
        'option sous menu pour choisir le temps
        Dim saisie = InputBox("saisir un temps maximum", "gold number", , , )
        If Not IsNumeric(saisie) Then Exit Sub
        Temps = saisie
        'Temps est en secondes, 0 pour aucune limite
        Timer1.Stop()
        If Temps > 0 Then
            Timer1.Interval = Temps * 1000
            Timer1.Start()
        End If

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        MessageBox.Show("temps écoulé !", "gold number")
    End Sub


End Class
