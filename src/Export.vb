''' <summary>
''' Exporte le résultat de C:\LAM500\RESU.db avec l'identité du patient : une ligne d'archive de 27
''' champs est ajoutée à Encours.sauv, dans le dossier nommé par C:\LAM500\Sauv, et au fichier de
''' transfert nommé par C:\LAM500\Export.
''' </summary>
Public Class Export

    Public Sub New()
        MyBase.New()

        'REMARQUE : l'appel de procédure est requis par le Concepteur Windows Form
        InitializeComponent()

    End Sub

    Private tx As New textes
    Private fichResu As String = "C:\LAM500\RESU.db"
    Private resu() As String

    Private Sub Export_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible Then
            TextBox1.Text = Nothing
            TextBox2.Text = Nothing
            TextBox3.Text = Nothing
            TextBox4.Text = Nothing
            DateTimePicker1.Value = Now
            ListBox1.Items.Clear()
            Try
                ' 17 champs : les cinq résultats, puis le nom et la valeur des six cellules.
                resu = tx.lire1(fichResu).Split("|"c)
                ListBox1.Items.AddRange(PageArchive.Resultats(resu, 0, 16))
            Catch
                MessageBox.Show("Erreur de lecture du résultat", "Attention", MessageBoxButtons.OK)
            End Try
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If TextBox1.Text = "" Or TextBox3.Text = "" Then
                MessageBox.Show("Tapez le nom et le numéro de tube", "Attention", MessageBoxButtons.OK)
                Exit Sub
            End If
            Dim ligne As String = Now.ToShortDateString() & "|" & TextBox3.Text & "|" & TextBox1.Text & "|" & TextBox2.Text & "|" & DateTimePicker1.Value.ToString("dd") & "|" & DateTimePicker1.Value.ToString("MM") & "|" & DateTimePicker1.Value.ToString("yyyy")
            For i As Integer = 0 To 4
                ligne = ligne & "|" & resu(i)
            Next
            ' Une cellule sans nom est archivée en ^^^^ avec la valeur ?.
            For i As Integer = 5 To 15 Step 2
                If resu(i) = "-Aucune-" Then
                    ligne = ligne & "|^^^^|?"
                Else
                    ligne = ligne & "|" & resu(i) & "|" & resu(i + 1)
                End If
            Next
            ligne = ligne & "|" & Now.ToShortTimeString() & "|" & TextBox4.Text & "|" & tx.mot(0, "C:\LAM500\UT.db")
            tx.ecrire(IO.Path.Combine(tx.lire1("C:\LAM500\Sauv"), "Encours.sauv"), ligne)
            tx.ecrire(tx.lire1("C:\LAM500\Export"), ligne)
            Me.Close()
        Catch
            MessageBox.Show("Erreur d'exportation", "Attention", MessageBoxButtons.OK)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
