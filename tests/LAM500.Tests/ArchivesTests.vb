''' <summary>
''' Exercises the Archives window and its detail view through Pilote: each test writes lines into
''' the working archive, queues responses that drive the window opened by MenuItem3, and copies what
''' the list boxes show into local arrays that are asserted after Lancer returns. Ligne and Ancienne
''' give the two line layouts, 27 and 23 fields, so both are searched, listed, sorted, shown and
''' printed. Responses for one window type are used in the order those windows open, which the
''' detail test relies on.
''' </summary>
Public Class ArchivesTests

    ''' <summary>Une ligne d'archive de 27 champs, comme Export l'écrit aujourd'hui (ou le jour fait).</summary>
    Private Shared Function Ligne(ByVal tube As String, ByVal nom As String, ByVal prenom As String, Optional ByVal fait As Date = Nothing) As String
        ' A default Date equals Nothing, so leaving out fait stamps today; the detail test reads
        ' field 0 as the date, 1 to 3 as tube, surname and first name, 4 to 6 as birth day, month
        ' and year, 7 to 11 as the five percentages, 12 and 13 as a named cell and its value, and
        ' 24 to 26 as time, comment and operator.
        Return If(fait = Nothing, Now, fait).ToShortDateString() & "|" & tube & "|" & nom & "|" & prenom & "|05|03|1970|60|30|5|4|1|Blastes|10|^^^^|?|^^^^|?|^^^^|?|^^^^|?|^^^^|?|10:30|contrôle|Administrateur"
    End Function

    ''' <summary>Une ancienne ligne de 23 champs, opérateur en 22, une valeur en 17.</summary>
    Private Shared Function Ancienne() As String
        Return Now.ToShortDateString() & "|T9|MARTIN|Paul|01|02|1950|50|40|5|4|1|^^^^|?|^^^^|?|^^^^|12|^^^^|?|^^^^|?|Ancien"
    End Function

    ''' <summary>
    ''' Snapshots the rows while the window is still open, since the arrays are only checked after
    ''' it has closed.
    ''' </summary>
    Private Shared Function Lignes(ByVal liste As ListBox) As String()
        Return liste.Items.Cast(Of Object)().Select(Function(o) CStr(o)).ToArray()
    End Function

    <Fact>
    Public Sub Les_recherches_trouvent_les_archives_et_le_tri_les_reordonne()
        Dim p As New Pilote
        ' File order: two lines dated today, the 23-field line third, then two T5 lines for the
        ' same patient dated either side of the picker value used below.
        File.WriteAllLines(p.Archive(), {Ligne("T42", "DUPONT", "Jean"), Ligne("T7", "ALBERT", "Marie"), Ancienne(),
                                         Ligne("T5", "BERNARD", "Luc", New Date(2025, 3, 11)), Ligne("T5", "BERNARD", "Luc", New Date(2027, 3, 9))})
        Dim parNumero(), parDate(), parNom(), tous(), tries() As String
        p.Repondre("Archives", Sub(f)
                                   Dim a As Archives = DirectCast(f, Archives)
                                   a.RadioButton2.Checked = True
                                   a.TextBox1.Text = "T42"
                                   a.Button1.PerformClick()
                                   parNumero = Lignes(a.ListBox1)
                                   a.TextBox1.Text = "T5"
                                   ' Of the two T5 lines only the one dated after 2026-03-10 is
                                   ' expected, so the picker date narrows the number search.
                                   a.DateTimePicker1.Value = New Date(2026, 3, 10)
                                   a.Button1.PerformClick()
                                   parDate = Lignes(a.ListBox1)
                                   a.RadioButton1.Checked = True
                                   ' The lowercase prefix must match DUPONT; the search is run on
                                   ' the prefix, then again with the first name in ComboBox1, and
                                   ' must give the same single row as the T42 search.
                                   a.TextBox1.Text = "dup"
                                   a.Button1.PerformClick()
                                   a.ComboBox1.Text = "Jean"
                                   a.Button1.PerformClick()
                                   parNom = Lignes(a.ListBox1)
                                   a.RadioButton3.Checked = True
                                   a.Button1.PerformClick()
                                   tous = Lignes(a.ListBox1)
                                   a.ComboBox4.Text = "Nom"
                                   a.Button9.PerformClick()
                                   tries = Lignes(a.ListBox1)
                                   f.Close()
                               End Sub)
        p.Lancer(Sub(f) f.MenuItem3.PerformClick())
        Assert.Single(parNumero)
        Assert.StartsWith("DUPONT", parNumero(0))
        Assert.Single(parDate)
        Assert.Contains(New Date(2027, 3, 9).ToShortDateString(), parDate(0))
        Assert.Equal(parNumero, parNom)
        Assert.Equal(5, tous.Length)
        ' The 23-field line keeps its third place and its row starts with the space-padded surname
        ' followed by "*|".
        Assert.StartsWith("MARTIN                *|", tous(2))
        ' Only the first space-separated token, the surname, is compared; both BERNARD rows are
        ' kept.
        Assert.Equal(New String() {"ALBERT", "BERNARD", "BERNARD", "DUPONT", "MARTIN"}, tries.Select(Function(l) l.Split(" "c)(0)).ToArray())
    End Sub

    <Fact>
    Public Sub Une_ligne_courte_arrete_la_recherche_sans_bloquer_l_archive()
        Dim p As New Pilote
        ' The four-field third line is a second ALBERT/T7 entry, so any search that read it would
        ' list it.
        File.WriteAllLines(p.Archive(), {Ligne("T42", "DUPONT", "Jean"), Ligne("T7", "ALBERT", "Marie"), Now.ToShortDateString() & "|T7|ALBERT|Marie"})
        Dim vues As New List(Of String())
        p.Repondre("Archives", Sub(f)
                                   Dim a As Archives = DirectCast(f, Archives)
                                   a.RadioButton3.Checked = True
                                   a.Button1.PerformClick()
                                   ' The second click must replace the list rather than add to it:
                                   ' the expected view is 1,2, not 1,2,1,2.
                                   a.Button1.PerformClick()
                                   vues.Add(Lignes(a.ListBox1))
                                   a.RadioButton2.Checked = True
                                   a.TextBox1.Text = "T7"
                                   a.Button1.PerformClick()
                                   vues.Add(Lignes(a.ListBox1))
                                   a.RadioButton1.Checked = True
                                   a.TextBox1.Text = "alb"
                                   a.Button1.PerformClick()
                                   a.Button1.PerformClick()
                                   vues.Add(Lignes(a.ListBox1))
                                   ' Writing to the archive while the window is open must not
                                   ' throw; an exception would be recorded by Pilote and rethrown
                                   ' by Lancer.
                                   File.AppendAllText(p.Archive(), Environment.NewLine)
                                   a.TextBox1.Text = "alb"
                                   a.Button1.PerformClick()
                                   a.RadioButton3.Checked = True
                                   a.Button1.PerformClick()
                                   vues.Add(Lignes(a.ListBox1))
                                   f.Close()
                               End Sub)
        p.Lancer(Sub(f) f.MenuItem3.PerformClick())
        ' Les lignes trouvées gardent leur numéro dans l'archive, et chaque recherche rouvre l'archive.
        Dim numeros = vues.Select(Function(v) String.Join(",", v.Select(Function(l) l.Split("|"c)(11).Trim()))).ToArray()
        Assert.Equal(New String() {"1,2", "2", "2", "1,2"}, numeros)
        ' One load error per full listing and one number-search error; the three name-search
        ' clicks together produce a single name-search error.
        Assert.Equal(New String() {"message:Erreur de chargement", "message:Erreur de chargement", "message:Erreur de recherche par numéro",
                                   "message:Erreur de recherche par nom", "message:Erreur de chargement"}, p.Messages().ToArray())
    End Sub

    <Fact>
    Public Sub Le_tri_d_un_fichier_suit_son_separateur()
        Dim fichier As String = Path.GetTempFileName()
        File.WriteAllLines(fichier, {"b;2", "c;3", "a;1"})
        Dim tx As New textes
        ' Letters and digits rise together in these lines, so the order a, b, c is expected
        ' whichever of the two fields is the key.
        tx.trierFichier(fichier, 1, ";"c, 1)
        Assert.Equal(New String() {"a;1", "b;2", "c;3"}, File.ReadAllLines(fichier))
    End Sub

    <Fact>
    Public Sub Le_detail_d_une_archive_se_montre_et_s_imprime()
        Dim p As New Pilote
        File.WriteAllLines(p.Archive(), {Ligne("T42", "DUPONT", "Jean"), Ancienne()})
        Dim detail(), imprime(), ancien() As String
        Dim doubleClic As String() = Nothing
        ' The three PageArchive responses are used in opening order: the first reads and prints
        ' the DUPONT detail, the next two read the 23-field line.
        p.Repondre("PageArchive", Sub(f)
                                      Dim pa As PageArchive = DirectCast(f, PageArchive)
                                      detail = Lignes(pa.ListBox1)
                                      ' Printing opens the impression window, answered below, and
                                      ' writes imprime.txt in the working folder.
                                      pa.Button1.PerformClick()
                                      f.Close()
                                  End Sub)
        p.Repondre("impression", Sub(f)
                                     imprime = Lignes(DirectCast(f, impression).ListBox1)
                                     f.Close()
                                 End Sub)
        p.Repondre("PageArchive", Sub(f)
                                      ancien = Lignes(DirectCast(f, PageArchive).ListBox1)
                                      f.Close()
                                  End Sub)
        p.Repondre("PageArchive", Sub(f)
                                      doubleClic = Lignes(DirectCast(f, PageArchive).ListBox1)
                                      f.Close()
                                  End Sub)
        p.Repondre("Archives", Sub(f)
                                   Dim a As Archives = DirectCast(f, Archives)
                                   a.RadioButton3.Checked = True
                                   a.Button1.PerformClick()
                                   ' Selecting row 0, then row 1, each opens a detail window, and
                                   ' the double-click on the selected row 1 opens it once more.
                                   a.ListBox1.SelectedIndex = 0
                                   a.ListBox1.SelectedIndex = 1
                                   Pilote.Invoquer(a.ListBox1, "OnDoubleClick", EventArgs.Empty)
                                   f.Close()
                               End Sub)
        p.Lancer(Sub(f) f.MenuItem3.PerformClick())
        ' Fields 0 and 24 are joined into the "Fait le" line, and the named cell from fields 12
        ' and 13 follows Monocytes.
        Assert.Equal(New String() {"Nom : DUPONT", "Prénom : Jean", "Né(e) le : 05/03/1970", "Fait le : " & Now.ToShortDateString() & " à 10:30", "Tube : T42",
                                   "Polynucléaires neutrophiles : 60 %", "Polynucléaires éosinophiles : 30 %", "Polynucléaires basophiles : 5 %", "Lymphocytes : 4 %", "Monocytes : 1 %",
                                   "Blastes : 10 %", "Commentaire : contrôle", "Opérateur : Administrateur"}, detail)
        Assert.Equal(detail, imprime)
        Assert.Equal(detail, File.ReadAllLines(p.Fichier("imprime.txt")))
        Assert.Equal("Opérateur : Ancien", ancien.Last())
        Assert.Equal(ancien, doubleClic)
    End Sub

    <Fact>
    Public Sub L_epuration_et_la_suppression_sont_reservees_au_niveau_Total()
        Dim p As New Pilote
        File.WriteAllLines(p.Archive(), {Ligne("T42", "DUPONT", "Jean")})
        File.AppendAllText(p.Fichier("Utilisateurs.db"), "Martin|5678|Partiel" & vbLf)
        Dim sauvegarde As String = Path.Combine(p.Fichier("Sauvegardes"), "2025.sauv")
        Dim avant(), apres(), aSupprimer() As String
        Dim copie As String = Nothing
        Dim partiel As Boolean
        p.Repondre("Archives", Sub(f)
                                   Dim a As Archives = DirectCast(f, Archives)
                                   avant = a.ComboBox3.Items.Cast(Of String)().ToArray()
                                   a.TextBox2.Text = "2025"
                                   ' Purging as 2025 copies the archive into
                                   ' Sauvegardes\2025.sauv, empties Encours.sauv and adds 2025 to
                                   ' ComboBox3.
                                   a.Button4.PerformClick()
                                   copie = File.ReadAllText(sauvegarde)
                                   aSupprimer = a.ComboBox3.Items.Cast(Of String)().ToArray()
                                   a.ComboBox3.Text = "2025"
                                   ' Pilote answers the confirmation with its first button, so the
                                   ' file and its ComboBox3 entry are removed.
                                   a.Button5.PerformClick()
                                   apres = a.ComboBox3.Items.Cast(Of String)().ToArray()
                                   f.Close()
                               End Sub)
        ' The first CODE response serves the startup identification with the Total code; the
        ' second serves the one reached through MenuItem5, with the Partiel code added above.
        p.Repondre("CODE", Sub(f) Pilote.Identifier(f, "1234"))
        p.Repondre("CODE", Sub(f) Pilote.Identifier(f, "5678"))
        p.Repondre("Archives", Sub(f)
                                   Dim a As Archives = DirectCast(f, Archives)
                                   partiel = a.GroupBox2.Enabled Or a.GroupBox3.Enabled
                                   f.Close()
                               End Sub)
        p.Lancer(Sub(f)
                     f.MenuItem3.PerformClick()
                     f.MenuItem5.PerformClick()
                     f.MenuItem3.PerformClick()
                 End Sub)
        Assert.Empty(avant)
        ' TrimEnd drops the line break, so the copy must hold exactly the original line.
        Assert.Equal(Ligne("T42", "DUPONT", "Jean"), copie.TrimEnd())
        Assert.Equal("", File.ReadAllText(p.Archive()))
        Assert.Equal(New String() {"2025"}, aSupprimer)
        Assert.Empty(apres)
        Assert.False(File.Exists(sauvegarde))
        Assert.False(partiel)
        Assert.Equal(New String() {"message:Epuration effectuée !", "message:Etes-vous certain de vouloir supprimer cette base ?", "message:suppression effectuée"}, p.Messages().ToArray())
    End Sub

End Class
