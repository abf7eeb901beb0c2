''' <summary>
''' Liste des utilisateurs de C:\LAM500\Utilisateurs.db (lignes nom|code|niveau). Seul un utilisateur
''' connecté de niveau Total (champ 2 de UT.db) peut en ajouter ou en supprimer.
''' </summary>
Public Class Utilisateurs

    Public Sub New()
        MyBase.New()

        'REMARQUE : l'appel de procédure est requis par le Concepteur Windows Form
        InitializeComponent()

    End Sub

    Private tx As New textes
    Private ls As New listes
    Private fichUtilisateurs As String = "C:\LAM500\Utilisateurs.db"

    ''' <summary>
    ''' Runs on both show and hide; the form is refreshed only when it becomes visible.
    ''' </summary>
    Private Sub Utilisateurs_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible Then
            Try
                ls.chargementListep(fichUtilisateurs, ListBox1, 0)
                TextBox1.Text = Nothing
                TextBox2.Text = Nothing
                ' Preselects the second level in the list. With fewer than two items this throws,
                ' and the Catch disables both controls.
                ComboBox1.SelectedIndex = 1
                ' Adding and deleting are allowed only when field 2 of UT.db reads "Total". Any
                ' read error falls to the Catch, which disables both.
                GroupBox1.Enabled = tx.mot(2, "C:\LAM500\UT.db") = "Total"
                Button2.Enabled = GroupBox1.Enabled
            Catch
                GroupBox1.Enabled = False
                Button2.Enabled = False
            End Try
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If TextBox1.Text = "" Or TextBox2.Text = "" Then
                MessageBox.Show("Tapez un nom et un code", "Attention", MessageBoxButtons.OK)
                Exit Sub
            End If
            ' Looks for the typed code in field 1 of each line. In VB a String compared with
            ' Nothing also matches "", so an empty result counts as not found.
            If tx.lignemot(1, TextBox2.Text, fichUtilisateurs) <> Nothing Then
                MessageBox.Show("Ce code est déjà utilisé", "Attention", MessageBoxButtons.OK)
                TextBox2.Text = Nothing
                Exit Sub
            End If
            ' Lines are stored as name|code|level. Only the code is checked for duplicates, so two
            ' users may share a name.
            tx.ecrire(fichUtilisateurs, TextBox1.Text & "|" & TextBox2.Text & "|" & ComboBox1.Text)
            ' The list is reloaded from the file and shows field 0, the name.
            ls.chargementListep(fichUtilisateurs, ListBox1, 0)
            TextBox1.Text = Nothing
            TextBox2.Text = Nothing
        Catch
            MessageBox.Show("Erreur d'ajout de l'utilisateur", "Attention", MessageBoxButtons.OK)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            If ListBox1.SelectedItem Is Nothing Then
                MessageBox.Show("Choisissez un utilisateur", "Attention", MessageBoxButtons.OK)
                Exit Sub
            End If
            ' The line to remove is found by the name in field 0 and then deleted. The list is
            ' rebuilt from the file afterwards.
            tx.supprimmeLigne(fichUtilisateurs, tx.lignemot(0, CStr(ListBox1.SelectedItem), fichUtilisateurs))
            ls.chargementListep(fichUtilisateurs, ListBox1, 0)
        Catch
            MessageBox.Show("Erreur de suppression de l'utilisateur", "Attention", MessageBoxButtons.OK)
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

End Class
