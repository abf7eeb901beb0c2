' Handles the form's tube workflow: checking that the six cell-name combo boxes are distinct,
' folding each new reading into running averages, saving the result, and managing a waiting list
' of tubes. Button3 adds a reading: the first copies the current values from Label11–Label63 into
' the display labels Label38–Label57, and later ones average into them using the shared counter
' compteur. Button4 writes the shown values to RESU.db and, with a number from numero.txt, to
' listeAttente.db. Selecting a ListBox1 entry loads a saved line back into the display labels, and
' Button7 removes it. Label40.Visible acts as the mode flag: True once averaged or loaded values
' are shown, False after effacer.
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    Private Const SND_NOSTOP As Integer = &H10
    ''' <summary>
    ''' Returns False as soon as any two of ComboBox1–ComboBox6 hold the same text, unless that text
    ''' is "-Aucune-". Repeated "-Aucune-" entries are allowed. All 15 pairs are checked. If an
    ''' exception is caught, the function ends without a Return and so yields False.
    ''' </summary>
    Private Function verifcell() As Boolean
        Try
            If ComboBox1.Text = ComboBox2.Text AndAlso ComboBox1.Text <> "-Aucune-" Then
                Return False
            End If
            If ComboBox1.Text = ComboBox3.Text AndAlso ComboBox1.Text <> "-Aucune-" Then
                Return False
            End If
            If ComboBox1.Text = ComboBox4.Text AndAlso ComboBox1.Text <> "-Aucune-" Then
                Return False
            End If
            If ComboBox1.Text = ComboBox5.Text AndAlso ComboBox1.Text <> "-Aucune-" Then
                Return False
            End If
            If ComboBox1.Text = ComboBox6.Text AndAlso ComboBox1.Text <> "-Aucune-" Then
                Return False
            End If
            If ComboBox2.Text = ComboBox3.Text AndAlso ComboBox2.Text <> "-Aucune-" Then
                Return False
            End If
            If ComboBox2.Text = ComboBox4.Text AndAlso ComboBox2.Text <> "-Aucune-" Then
                Return False
            End If
            If ComboBox2.Text = ComboBox5.Text AndAlso ComboBox2.Text <> "-Aucune-" Then
                Return False
            End If
            If ComboBox2.Text = ComboBox6.Text AndAlso ComboBox2.Text <> "-Aucune-" Then
                Return False
            End If
            If ComboBox3.Text = ComboBox4.Text AndAlso ComboBox3.Text <> "-Aucune-" Then
                Return False
            End If
            If ComboBox3.Text = ComboBox5.Text AndAlso ComboBox3.Text <> "-Aucune-" Then
                Return False
            End If
            If ComboBox3.Text = ComboBox6.Text AndAlso ComboBox3.Text <> "-Aucune-" Then
                Return False
            End If
            If ComboBox4.Text = ComboBox5.Text AndAlso ComboBox4.Text <> "-Aucune-" Then
                Return False
            End If
            If ComboBox4.Text = ComboBox6.Text AndAlso ComboBox4.Text <> "-Aucune-" Then
                Return False
            End If
            If ComboBox5.Text = ComboBox6.Text AndAlso ComboBox5.Text <> "-Aucune-" Then
                Return False
            End If
            Return True
        Catch
        End Try
    End Function
    ''' <summary>
    ''' Returns True only when ComboBox1 has at least one item. An exception also falls through to
    ''' the default False.
    ''' </summary>
    Private Function validliste() As Boolean
        Try
            If ComboBox1.Items.Count = 0 Then
                Return False
            End If
            Return True
        Catch
        End Try
    End Function
    ''' <summary>
    ''' VerifCells resolves to verifcell, because Visual Basic names are case-insensitive. So a
    ''' reading is only added when no cell name is repeated.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            If VerifCells() Then
                compteur = compteur + 1
                initialisation(1)
                PictureBox6.Visible = True
                Label26.Visible = True
                Label38.Visible = True
                Label39.Visible = True
                Label40.Visible = True
                Label41.Visible = True
                Label42.Visible = True
                Label43.Visible = True
                Label44.Visible = True
                Label45.Visible = True
                Label55.Visible = True
                Label56.Visible = True
                Label57.Visible = True
                ' The first reading seeds the running values directly. Every later one averages
                ' into them.
                If compteur = 1 Then
                    Label38.Text = Label11.Text
                    Label39.Text = Label12.Text
                    Label40.Text = Label13.Text
                    Label41.Text = Label14.Text
                    Label42.Text = Label18.Text
                    Label43.Text = Label30.Text
                    Label44.Text = Label31.Text
                    Label45.Text = Label33.Text
                    Label55.Text = Label61.Text
                    Label56.Text = Label62.Text
                    Label57.Text = Label63.Text
                Else
                    Dim somme As Integer
                    ' Sums the seven running values other than Label41 before averaging.
                    ' Label55–Label57 are not part of this sum.
                    somme = Integer.Parse(Label45.Text) + Integer.Parse(Label44.Text) + Integer.Parse(Label43.Text) + Integer.Parse(Label42.Text) + Integer.Parse(Label40.Text) + Integer.Parse(Label39.Text) + Integer.Parse(Label38.Text)
                    ' Each value is skipped only when both the new and the running text are "0".
                    ' The update is the incremental mean Int((old*(n-1)+new)/n), where Int floors
                    ' the Double result of "/". For example, old 40, new 50 and compteur 3 give
                    ' (80+50)/3 = 43.33, which becomes "43". Any text that is not an integer makes
                    ' Integer.Parse throw. The empty Catch then leaves the labels updated only up
                    ' to that point.
                    If Label11.Text <> "0" Or Label38.Text <> "0" Then
                        Label38.Text = Int((Integer.Parse(Label38.Text) * (compteur - 1) + Integer.Parse(Label11.Text)) / compteur).ToString
                    End If
                    If Label12.Text <> "0" Or Label39.Text <> "0" Then
                        Label39.Text = Int((Integer.Parse(Label39.Text) * (compteur - 1) + Integer.Parse(Label12.Text)) / compteur).ToString
                    End If
                    If Label13.Text <> "0" Or Label40.Text <> "0" Then
                        Label40.Text = Int((Integer.Parse(Label40.Text) * (compteur - 1) + Integer.Parse(Label13.Text)) / compteur).ToString
                    End If
                    If Label14.Text <> "0" Or Label41.Text <> "0" Then
                        ' Label41 is never averaged. It holds 100 minus the other seven values, so
                        ' the set totals 100. Here it uses the sum from before averaging, and the
                        ' lines below recompute it.
                        Label41.Text = CStr(100 - somme)
                    End If
                    If Label18.Text <> "0" Or Label42.Text <> "0" Then
                        Label42.Text = Int((Integer.Parse(Label42.Text) * (compteur - 1) + Integer.Parse(Label18.Text)) / compteur).ToString
                    End If
                    If Label30.Text <> "0" Or Label43.Text <> "0" Then
                        Label43.Text = Int((Integer.Parse(Label43.Text) * (compteur - 1) + Integer.Parse(Label30.Text)) / compteur).ToString
                    End If
                    If Label31.Text <> "0" Or Label44.Text <> "0" Then
                        Label44.Text = Int((Integer.Parse(Label44.Text) * (compteur - 1) + Integer.Parse(Label31.Text)) / compteur).ToString
                    End If
                    If Label33.Text <> "0" Or Label45.Text <> "0" Then
                        Label45.Text = Int((Integer.Parse(Label45.Text) * (compteur - 1) + Integer.Parse(Label33.Text)) / compteur).ToString
                    End If
                    If Label61.Text <> "0" Or Label55.Text <> "0" Then
                        Label55.Text = Int((Integer.Parse(Label55.Text) * (compteur - 1) + Integer.Parse(Label61.Text)) / compteur).ToString
                    End If
                    If Label62.Text <> "0" Or Label56.Text <> "0" Then
                        Label56.Text = Int((Integer.Parse(Label56.Text) * (compteur - 1) + Integer.Parse(Label62.Text)) / compteur).ToString
                    End If
                    If Label63.Text <> "0" Or Label57.Text <> "0" Then
                        Label57.Text = Int((Integer.Parse(Label57.Text) * (compteur - 1) + Integer.Parse(Label63.Text)) / compteur).ToString
                    End If
                    ' Re-sums the averaged values. For example, if the seven values now total 92,
                    ' Label41 becomes "8".
                    somme = Integer.Parse(Label45.Text) + Integer.Parse(Label44.Text) + Integer.Parse(Label43.Text) + Integer.Parse(Label42.Text) + Integer.Parse(Label40.Text) + Integer.Parse(Label39.Text) + Integer.Parse(Label38.Text)
                    ' If Label14 and Label41 are both "0", the remainder is not recomputed and
                    ' Label41 stays "0" whatever somme is.
                    If Label14.Text <> "0" Or Label41.Text <> "0" Then
                        Label41.Text = CStr(100 - somme)
                    End If
                End If
            Else
                ' Reached when verifcell finds a repeated cell name.
                MessageBox.Show("Ajouter les noms de cellules suplémentaires", "Attention", MessageBoxButtons.OK)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form only after the user confirms with Yes.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If MessageBox.Show("Voulez-vous vraiment quitter LAM500 ?", "Attention", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Close()
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        effacer()
    End Sub
    ''' <summary>
    ''' Deletes any existing RESU.db first, then passes the path to tx.creer and tx.ecrirenouveau.
    ''' Each call yields a single 17-field line built from the current screen. The layout is five
    ''' values, then ComboBox1 followed by its value, and so on through ComboBox6.
    ''' </summary>
    Private Sub ecrireResu()
        Try
            If File.Exists("C:\LAM500\RESU.db") Then
                File.Delete("C:\LAM500\RESU.db")
            End If
            tx.creer("C:\LAM500\RESU.db")
            ' While Label40 is hidden, no averaged or loaded values are shown, so the current
            ' values (Label11…) are saved. Otherwise the running values (Label38…) are saved. The
            ' two conditions are exclusive, so exactly one line is built.
            If Label40.Visible = False Then
                tx.ecrirenouveau("C:\LAM500\RESU.db", Label11.Text & "|" & Label12.Text & "|" & Label13.Text & "|" & Label14.Text & "|" & Label18.Text & "|" & ComboBox1.Text & "|" & Label30.Text & "|" & ComboBox2.Text & "|" & Label31.Text & "|" & ComboBox3.Text & "|" & Label33.Text & "|" & ComboBox4.Text & "|" & Label61.Text & "|" & ComboBox5.Text & "|" & Label62.Text & "|" & ComboBox6.Text & "|" & Label63.Text)
            End If
            If Label40.Visible = True Then
                tx.ecrirenouveau("C:\LAM500\RESU.db", Label38.Text & "|" & Label39.Text & "|" & Label40.Text & "|" & Label41.Text & "|" & Label42.Text & "|" & ComboBox1.Text & "|" & Label43.Text & "|" & ComboBox2.Text & "|" & Label44.Text & "|" & ComboBox3.Text & "|" & Label45.Text & "|" & ComboBox4.Text & "|" & Label55.Text & "|" & ComboBox5.Text & "|" & Label56.Text & "|" & ComboBox6.Text & "|" & Label57.Text)
            End If
        Catch
        End Try
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            ' Duplicate cell names only block saving while no running values are shown. Loaded or
            ' averaged values skip this check.
            If Label40.Visible = False And VerifCells() = False Then
                MessageBox.Show("Ajouter les noms de cellules suplémentaires", "Attention", MessageBoxButtons.OK)
                Exit Sub
            End If
            ecrireResu()
            ' NU is shown modally, so the code below runs only after that dialog closes. The
            ' waiting-list line is added only if numero.txt exists at that point.
            NU.ShowDialog()
            If File.Exists("C:\LAM500\numero.txt") Then
                Dim numero As String
                ' The tube number becomes field 0 of the waiting-list line.
                numero = tx.lire1("C:\LAM500\numero.txt")
                If Label40.Visible = False Then
                    tx.ecrire("C:\LAM500\listeAttente.db", numero & "|" & Label11.Text & "|" & Label12.Text & "|" & Label13.Text & "|" & Label14.Text & "|" & Label18.Text & "|" & ComboBox1.Text & "|" & Label30.Text & "|" & ComboBox2.Text & "|" & Label31.Text & "|" & ComboBox3.Text & "|" & Label33.Text & "|" & ComboBox4.Text & "|" & Label61.Text & "|" & ComboBox5.Text & "|" & Label62.Text & "|" & ComboBox6.Text & "|" & Label63.Text)
                End If
                If Label40.Visible = True Then
                    ' This is the same 17 fields as RESU.db with the tube number added as field 0.
                    ' ListBox1_SelectedIndexChanged reads them back as champs(1) to champs(17).
                    tx.ecrire("C:\LAM500\listeAttente.db", numero & "|" & Label38.Text & "|" & Label39.Text & "|" & Label40.Text & "|" & Label41.Text & "|" & Label42.Text & "|" & ComboBox1.Text & "|" & Label43.Text & "|" & ComboBox2.Text & "|" & Label44.Text & "|" & ComboBox3.Text & "|" & Label45.Text & "|" & ComboBox4.Text & "|" & Label55.Text & "|" & ComboBox5.Text & "|" & Label56.Text & "|" & ComboBox6.Text & "|" & Label57.Text)
                End If
            End If
            ' Reloads ListBox1 from the waiting list, then clears the form and the selection, so
            ' the next tube starts from a blank state.
            ls.chargementListep("C:\LAM500\listeAttente.db", ListBox1, 0)
            effacer()
            ListBox1.SelectedValue = Nothing
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Calls initialisation(0) and resets the display to its before-first-reading state. This hides
    ''' the running labels and Button3, Button7 and Button4. Only Label38–Label45 are reset to "0",
    ''' while Label55–Label57 keep their text. These "0" values matter to Button3, which skips a
    ''' value only when both the new and the running text are "0".
    ''' </summary>
    Private Sub effacer()
        Try
            initialisation(0)
            Label38.Visible = False
            Label39.Visible = False
            Label40.Visible = False
            Label41.Visible = False
            Label42.Visible = False
            Label43.Visible = False
            Label44.Visible = False
            Label45.Visible = False
            Button3.Visible = False
            Button7.Visible = False
            Button4.Visible = False
            Label55.Visible = False
            Label56.Visible = False
            Label57.Visible = False
            Label38.Text = "0"
            Label39.Text = "0"
            Label40.Text = "0"
            Label41.Text = "0"
            Label42.Text = "0"
            Label43.Text = "0"
            Label44.Text = "0"
            Label45.Text = "0"
        Catch
        End Try
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Try
            Dim sep As Char() = {"|"c}
            Dim champs() As String
            ' Setting compteur to 1 makes the loaded line count as one earlier reading. The next
            ' Button3 click raises it to 2 and averages: loaded 40 and new 50 give (40+50)/2 = 45.
            compteur = 1
            ' The line must have at least 18 fields. With fewer, champs(n) throws, and the labels and
            ' combo boxes set before it keep the new text.
            champs = tx.lignemot(0, CStr(ListBox1.SelectedItem), "C:\LAM500\listeAttente.db").Split(sep)
            ' Field 0 is the tube number and is not displayed. Fields 1–5 and the odd fields from
            ' 7 to 17 are values, and the even fields from 6 to 16 are cell names.
            Label38.Text = champs(1)
            Label39.Text = champs(2)
            Label40.Text = champs(3)
            Label41.Text = champs(4)
            Label42.Text = champs(5)
            ComboBox1.Text = champs(6)
            Label43.Text = champs(7)
            ComboBox2.Text = champs(8)
            Label44.Text = champs(9)
            ComboBox3.Text = champs(10)
            Label45.Text = champs(11)
            ComboBox4.Text = champs(12)
            Label55.Text = champs(13)
            ComboBox5.Text = champs(14)
            Label56.Text = champs(15)
            ComboBox6.Text = champs(16)
            Label57.Text = champs(17)
            Label38.Visible = True
            Label39.Visible = True
            ' Making Label40 visible switches the form into running-values mode, so Button4 saves
            ' these loaded values rather than Label11….
            Label40.Visible = True
            Label41.Visible = True
            Label42.Visible = True
            Label43.Visible = True
            Label44.Visible = True
            Label45.Visible = True
            Label55.Visible = True
            Label56.Visible = True
            Label57.Visible = True
            PictureBox6.Visible = True
            Label26.Visible = True
            ' Button7 is shown only once an entry has been loaded, so the delete action always has
            ' a selected item to work on.
            Button7.Visible = True
            If ListBox1.Items.Count <> 0 Then
                ' Once an entry is chosen, the list is moved behind the other controls so the
                ' loaded values are not covered.
                ListBox1.SendToBack()
            End If
        Catch
        End Try
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Try
            If MessageBox.Show("Voulez-vous supprimer ce tube?", "Attention", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                ' Looks up the selected entry's full line by its first field and passes it to
                ' tx.supprimmeLigne, then reloads the list and clears the form.
                tx.supprimmeLigne("C:\LAM500\listeAttente.db", tx.lignemot(0, CStr(ListBox1.SelectedItem), "C:\LAM500\listeAttente.db"))
                ls.chargementListep("C:\LAM500\listeAttente.db", ListBox1, 0)
                effacer()
                Button7.Visible = False
            End If
        Catch
        End Try
    End Sub
End Class
