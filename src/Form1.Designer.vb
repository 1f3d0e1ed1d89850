<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.textTry = New System.Windows.Forms.Label()
        Me.nbTry = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FichierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NouvellePartieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaisirNombreMystèreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LimiteDeCoupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AugmenterLaBorneMaxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AProposToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbverdicte = New System.Windows.Forms.TextBox()
        Me.tbprop = New System.Windows.Forms.TextBox()
        Me.LimitterLeTempsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "saisir proposition"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 188)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "verdicte :"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 132)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(284, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "cliquer pour tester"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'textTry
        '
        Me.textTry.AutoSize = True
        Me.textTry.Location = New System.Drawing.Point(12, 291)
        Me.textTry.Name = "textTry"
        Me.textTry.Size = New System.Drawing.Size(134, 17)
        Me.textTry.TabIndex = 3
        Me.textTry.Text = "nombre de tentative"
        '
        'nbTry
        '
        Me.nbTry.AutoSize = True
        Me.nbTry.Location = New System.Drawing.Point(280, 291)
        Me.nbTry.Name = "nbTry"
        Me.nbTry.Size = New System.Drawing.Size(16, 17)
        Me.nbTry.TabIndex = 4
        Me.nbTry.Text = "0"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FichierToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.AProposToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(308, 28)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FichierToolStripMenuItem
        '
        Me.FichierToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NouvellePartieToolStripMenuItem, Me.SaisirNombreMystèreToolStripMenuItem, Me.QuitterToolStripMenuItem})
        Me.FichierToolStripMenuItem.Name = "FichierToolStripMenuItem"
        Me.FichierToolStripMenuItem.Size = New System.Drawing.Size(62, 24)
        Me.FichierToolStripMenuItem.Text = "fichier"
        '
        'NouvellePartieToolStripMenuItem
        '
        Me.NouvellePartieToolStripMenuItem.Name = "NouvellePartieToolStripMenuItem"
        Me.NouvellePartieToolStripMenuItem.Size = New System.Drawing.Size(229, 26)
        Me.NouvellePartieToolStripMenuItem.Text = "nouvelle partie"
        '
        'SaisirNombreMystèreToolStripMenuItem
        '
        Me.SaisirNombreMystèreToolStripMenuItem.Name = "SaisirNombreMystèreToolStripMenuItem"
        Me.SaisirNombreMystèreToolStripMenuItem.Size = New System.Drawing.Size(229, 26)
        Me.SaisirNombreMystèreToolStripMenuItem.Text = "saisir nombre mystère"
        '
        'QuitterToolStripMenuItem
        '
        Me.QuitterToolStripMenuItem.Name = "QuitterToolStripMenuItem"
        Me.QuitterToolStripMenuItem.Size = New System.Drawing.Size(229, 26)
        Me.QuitterToolStripMenuItem.Text = "quitter"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LimiteDeCoupToolStripMenuItem, Me.AugmenterLaBorneMaxToolStripMenuItem, Me.LimitterLeTempsToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(71, 24)
        Me.OptionsToolStripMenuItem.Text = "options"
        '
        'LimiteDeCoupToolStripMenuItem
        '
        Me.LimiteDeCoupToolStripMenuItem.Name = "LimiteDeCoupToolStripMenuItem"
        Me.LimiteDeCoupToolStripMenuItem.Size = New System.Drawing.Size(247, 26)
        Me.LimiteDeCoupToolStripMenuItem.Text = "limite de coup"
        '
        'AugmenterLaBorneMaxToolStripMenuItem
        '
        Me.AugmenterLaBorneMaxToolStripMenuItem.Name = "AugmenterLaBorneMaxToolStripMenuItem"
        Me.AugmenterLaBorneMaxToolStripMenuItem.Size = New System.Drawing.Size(247, 26)
        Me.AugmenterLaBorneMaxToolStripMenuItem.Text = "augmenter la borne max"
        '
        'AProposToolStripMenuItem
        '
        Me.AProposToolStripMenuItem.Name = "AProposToolStripMenuItem"
        Me.AProposToolStripMenuItem.Size = New System.Drawing.Size(89, 24)
        Me.AProposToolStripMenuItem.Text = "a propos..."
        '
        'tbverdicte
        '
        Me.tbverdicte.Location = New System.Drawing.Point(12, 234)
        Me.tbverdicte.Name = "tbverdicte"
        Me.tbverdicte.Size = New System.Drawing.Size(284, 22)
        Me.tbverdicte.TabIndex = 6
        '
        'tbprop
        '
        Me.tbprop.Location = New System.Drawing.Point(12, 83)
        Me.tbprop.Name = "tbprop"
        Me.tbprop.Size = New System.Drawing.Size(284, 22)
        Me.tbprop.TabIndex = 7
        '
        'LimitterLeTempsToolStripMenuItem
        '
        Me.LimitterLeTempsToolStripMenuItem.Name = "LimitterLeTempsToolStripMenuItem"
        Me.LimitterLeTempsToolStripMenuItem.Size = New System.Drawing.Size(247, 26)
        Me.LimitterLeTempsToolStripMenuItem.Text = "limitter le temps"
        '
        'Timer1
        '
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(308, 340)
        Me.Controls.Add(Me.tbprop)
        Me.Controls.Add(Me.tbverdicte)
        Me.Controls.Add(Me.nbTry)
        Me.Controls.Add(Me.textTry)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents textTry As Label
    Friend WithEvents nbTry As Label
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FichierToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NouvellePartieToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaisirNombreMystèreToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents QuitterToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LimiteDeCoupToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AugmenterLaBorneMaxToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AProposToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents tbverdicte As TextBox
    Friend WithEvents tbprop As TextBox
    Friend WithEvents LimitterLeTempsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Timer1 As Timer
End Class
