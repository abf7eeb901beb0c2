''' <summary>
''' Détail d'une ligne d'archive. Archives écrit "ligne|chemin complet de l'archive" dans num.txt
''' (dossier de travail) avant d'afficher la fenêtre ; la ligne est lue à chaque affichage. Les
''' lignes de 27 champs ont l'heure en 24, le commentaire en 25 et l'opérateur en 26 ; les anciennes
''' de 23 champs ont l'opérateur en 22.
''' </summary>
Public Class PageArchive

    Public Sub New()
        MyBase.New()

        'REMARQUE : l'appel de procédure est requis par le Concepteur Windows Form
        InitializeComponent()

    End Sub

    Private tx As New textes
    Private ls As New listes
    Private Shared Noms() As String = {"Polynucléaires neutrophiles", "Polynucléaires éosinophiles", "Polynucléaires basophiles", "Lymphocytes", "Monocytes"}

    ''' <summary>
    ''' Les cinq résultats à partir du champ debut, puis les cellules nommées des paires nom, valeur
    ''' qui suivent jusqu'au champ fin. Sert aussi à Export pour RESU.db.
    ''' </summary>
    Friend Shared Function Resultats(ByVal champs() As String, ByVal debut As Integer, ByVal fin As Integer) As String()
        Dim lignes As New List(Of String)
        For i As Integer = 0 To 4
            lignes.Add(Noms(i) & " : " & champs(debut + i) & " %")
        Next
        For i As Integer = debut + 5 To fin - 1 Step 2
            If champs(i) <> "^^^^" And champs(i) <> "-Aucune-" Then lignes.Add(champs(i) & " : " & champs(i + 1) & " %")
        Next
        Return lignes.ToArray()
    End Function

    Private Sub PageArchive_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Not Me.Visible Then Exit Sub
        Try
            ListBox1.Items.Clear()
            Dim num() As String = tx.lire1("num.txt").Split("|"c)
            Dim m() As String = tx.retourLigne(CInt(num(0)), num(1)).Split("|"c)
            Dim complet As Boolean = m.Length > 23
            ListBox1.Items.Add("Nom : " & m(2))
            ListBox1.Items.Add("Prénom : " & m(3))
            ListBox1.Items.Add("Né(e) le : " & m(4) & "/" & m(5) & "/" & m(6))
            If complet Then
                ListBox1.Items.Add("Fait le : " & m(0) & " à " & m(24))
            Else
                ListBox1.Items.Add("Fait le : " & m(0))
            End If
            ListBox1.Items.Add("Tube : " & m(1))
            If complet Then
                ListBox1.Items.AddRange(Resultats(m, 7, 23))
                ListBox1.Items.Add("Commentaire : " & m(25))
                ListBox1.Items.Add("Opérateur : " & m(26))
            Else
                ListBox1.Items.AddRange(Resultats(m, 7, 21))
                ListBox1.Items.Add("Opérateur : " & m(22))
            End If
        Catch
            MessageBox.Show("Erreur de lecture de l'archive", "Attention", MessageBoxButtons.OK)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' impression montre et imprime C:\LAM500\imprime.txt.
        ls.ecritureListe("C:\LAM500\imprime.txt", ListBox1)
        Dim imprimer As New impression
        imprimer.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
