''' <summary>
''' Fenêtre d'identification. Le code tapé est cherché dans le champ 1 de C:\LAM500\Utilisateurs.db ;
''' la ligne de l'utilisateur trouvé est recopiée dans C:\LAM500\UT.db. Quitter, ou fermer la
''' fenêtre sans code validé, vide UT.db, ce qui ferme Form1.
''' </summary>
Public Class CODE

    Public Sub New()
        MyBase.New()

        'REMARQUE : l'appel de procédure est requis par le Concepteur Windows Form
        InitializeComponent()

    End Sub

    Private tx As New textes
    Private fichUtilisateurs As String = "C:\LAM500\Utilisateurs.db"
    Private fichUtil As String = "C:\LAM500\UT.db"
    Private valide As Boolean

    Private Sub CODE_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' La fenêtre est gardée par Form1 : la zone est vidée à chaque affichage.
        If Me.Visible Then
            TextBox1.Text = Nothing
            valide = False
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim ligne As String = Nothing
            If TextBox1.Text <> "" Then ligne = tx.lignemot(1, TextBox1.Text, fichUtilisateurs)
            If ligne = Nothing Then
                MessageBox.Show("Code inconnu", "Attention", MessageBoxButtons.OK)
                TextBox1.Text = Nothing
                Exit Sub
            End If
            tx.ecrirenouveau(fichUtil, ligne)
            valide = True
            Me.Close()
        Catch
            MessageBox.Show("Erreur de lecture des utilisateurs", "Attention", MessageBoxButtons.OK)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub CODE_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Sans code validé, UT.db est vidé.
        If Not valide Then tx.creer(fichUtil)
    End Sub

End Class
