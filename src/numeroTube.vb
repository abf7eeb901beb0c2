''' <summary>
''' Demande le numéro du tube à enregistrer. Valider l'écrit dans C:\LAM500\numero.txt, que Form1 lit
''' ensuite ; Annuler, ou fermer la fenêtre, supprime numero.txt pour qu'aucun ancien numéro ne
''' serve.
''' </summary>
Public Class numeroTube

    Public Sub New()
        MyBase.New()

        'REMARQUE : l'appel de procédure est requis par le Concepteur Windows Form
        InitializeComponent()

    End Sub

    Private tx As New textes
    Private fichNumero As String = "C:\LAM500\numero.txt"
    Private valide As Boolean

    Private Sub numeroTube_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible Then
            TextBox1.Text = Nothing
            valide = False
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Then
            MessageBox.Show("Tapez le numéro du tube", "Attention", MessageBoxButtons.OK)
            Exit Sub
        End If
        tx.ecrirenouveau(fichNumero, TextBox1.Text)
        valide = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub numeroTube_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Not valide AndAlso IO.File.Exists(fichNumero) Then IO.File.Delete(fichNumero)
    End Sub

End Class
