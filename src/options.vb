''' <summary>
''' Réglages lus par Form1.initialisation : C:\LAM500\lettres.dat (8 touches de comptage, 3 touches
''' supplémentaires, puis le nombre de cellules par comptage), C:\LAM500\time (délai de
''' verrouillage en millisecondes) et C:\LAM500\CEL.db (noms de cellules, lignes n|nom).
''' </summary>
Public Class options

    Public Sub New()
        MyBase.New()

        'REMARQUE : l'appel de procédure est requis par le Concepteur Windows Form
        InitializeComponent()

    End Sub

    Private tx As New textes
    Private ls As New listes
    Private fichLettres As String = "C:\LAM500\lettres.dat"
    Private fichTime As String = "C:\LAM500\time"
    Private fichcel As String = "C:\LAM500\CEL.db"

    Private Sub options_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible Then
            Try
                ' Les espaces sont ignorés, comme dans Form1.initialisation.
                Dim lettres As String = tx.lire1(fichLettres).Replace(" ", "")
                ' lettres.dat holds the 8 counting keys, then the 3 extra keys, then the cell
                ' count from index 11. "ABCDEFGHIJK100" splits into "ABCDEFGH", "IJK" and "100". A
                ' shorter string makes Substring throw, and boxes already filled keep their new
                ' text.
                TextBox1.Text = lettres.Substring(0, 8)
                TextBox2.Text = lettres.Substring(8, 3)
                TextBox3.Text = lettres.Remove(0, 11)
                ' The delay is stored in milliseconds and shown in whole minutes. Integer division
                ' drops the remainder, so 90000 shows 1, and saving writes back 60000.
                TextBox4.Text = CStr(CInt(tx.lire1(fichTime)) \ 60000)
                TextBox5.Text = Nothing
                ' The cell list shows field 1 of each CEL.db line, the name.
                ls.chargementListep(fichcel, ListBox1, 1)
            Catch
                MessageBox.Show("Erreur de lecture des options", "Attention", MessageBoxButtons.OK)
            End Try
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim cles As String = TextBox1.Text & TextBox2.Text
            Dim nb, minutes As Integer
            ' And evaluates all three parts. The 11 keys must have exact lengths and contain no
            ' space.
            Dim distinctes As Boolean = TextBox1.Text.Length = 8 And TextBox2.Text.Length = 3 And cles.IndexOf(" ") = -1
            For Each c As Char In cles
                ' A character that appears twice has different first and last positions. The
                ' comparison is by exact character, so "a" and "A" count as different.
                If cles.IndexOf(c) <> cles.LastIndexOf(c) Then distinctes = False
            Next
            If Not distinctes Then
                MessageBox.Show("Choisissez 8 touches de comptage et 3 touches supplémentaires, toutes différentes", "Attention", MessageBoxButtons.OK)
                Exit Sub
            End If
            If Not Integer.TryParse(TextBox3.Text, nb) OrElse nb <= 0 Then
                MessageBox.Show("Le nombre de cellules doit être un nombre entier positif", "Attention", MessageBoxButtons.OK)
                Exit Sub
            End If
            ' Above 35791 minutes, minutes * 60000 overflows Integer. The resulting exception
            ' reaches the Catch and shows the save error.
            If Not Integer.TryParse(TextBox4.Text, minutes) OrElse minutes <= 0 Then
                MessageBox.Show("Le délai doit être un nombre entier positif de minutes", "Attention", MessageBoxButtons.OK)
                Exit Sub
            End If
            ' Keys and count are written with no separators, in the same order the show handler
            ' reads them. A count typed "007" is saved as "7".
            tx.ecrirenouveau(fichLettres, cles & nb.ToString())
            ' lettres.dat is already written here. If this second write fails, the new keys stay
            ' saved while the old delay remains.
            tx.ecrirenouveau(fichTime, (minutes * 60000).ToString())
            Me.Close()
        Catch
            MessageBox.Show("Erreur d'enregistrement des options", "Attention", MessageBoxButtons.OK)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            If TextBox5.Text = "" Then Exit Sub
            ' The new line is numbered from the current line count. With 4 lines it begins "5|".
            tx.ecrire(fichcel, CStr(tx.NbLignes(fichcel) + 1) & "|" & TextBox5.Text)
            TextBox5.Text = Nothing
            ls.chargementListep(fichcel, ListBox1, 1)
        Catch
            MessageBox.Show("Erreur d'ajout de la cellule", "Attention", MessageBoxButtons.OK)
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            If ListBox1.SelectedItem Is Nothing Then
                MessageBox.Show("Choisissez une cellule", "Attention", MessageBoxButtons.OK)
                Exit Sub
            End If
            ' The line is found by the name in field 1, matching what the list shows, and then
            ' removed.
            tx.supprimmeLigne(fichcel, tx.lignemot(1, CStr(ListBox1.SelectedItem), fichcel))
            ls.chargementListep(fichcel, ListBox1, 1)
        Catch
            MessageBox.Show("Erreur de suppression de la cellule", "Attention", MessageBoxButtons.OK)
        End Try
    End Sub

End Class
