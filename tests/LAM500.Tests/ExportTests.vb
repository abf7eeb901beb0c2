''' <summary>
''' Drives an analysis from Form1 into the Export window and checks that a validated export writes
''' the same 27-field line to the archive and to transfert.txt, while a first attempt without a name
''' is refused with a message and writes neither file.
''' </summary>
Public Class ExportTests

    <Fact>
    Public Sub L_exportation_ajoute_l_archive_aux_deux_fichiers_et_refuse_un_nom_vide()
        Dim p As New Pilote
        Dim ecritAvantNom As Boolean
        p.Repondre("Export", Sub(f)
                                 Dim x As Export = DirectCast(f, Export)
                                 Assert.Contains("Blastes : 10 %", x.ListBox1.Items.Cast(Of String)())
                                 x.TextBox3.Text = "T42"
                                 x.Button1.PerformClick()
                                 ecritAvantNom = File.Exists(p.Fichier("transfert.txt")) OrElse New FileInfo(p.Archive()).Length > 0
                                 x.TextBox1.Text = "DUPONT"
                                 x.TextBox2.Text = "Jean"
                                 x.DateTimePicker1.Value = New Date(1970, 3, 5)
                                 x.TextBox4.Text = "contrôle"
                                 ' The response leaves Export open; Pilote only answers modal
                                 ' windows, so the scenario goes on only once the successful
                                 ' export closes or hides it.
                                 x.Button1.PerformClick()
                             End Sub)
        p.Lancer(Sub(f)
                     f.Button1.PerformClick()
                     f.ComboBox1.SelectedIndex = 3
                     f.Button2.PerformClick()
                     ' With the Blastes cell picked through ComboBox1, 90 presses of q and 10 of h
                     ' give 90 for the first cell and Blastes 10, as fields 7 and 12 to 13 check.
                     Pilote.Taper(f, New String("q"c, 90) & New String("h"c, 10))
                     Pilote.Invoquer(f.PictureBox6, "OnClick", EventArgs.Empty)
                 End Sub)
        Assert.False(ecritAvantNom)
        Assert.Equal(New String() {"message:Tapez le nom et le numéro de tube"}, p.Messages().ToArray())
        Dim ligne As String = File.ReadAllText(p.Archive())
        Assert.Equal(ligne, File.ReadAllText(p.Fichier("transfert.txt")))
        Dim champs() As String = ligne.TrimEnd().Split("|"c)
        Assert.Equal(27, champs.Length)
        Assert.Equal(Now.ToShortDateString(), champs(0))
        Assert.Equal(New String() {"T42", "DUPONT", "Jean", "05", "03", "1970", "90", "0", "0", "0", "0", "Blastes", "10", "^^^^", "?"}, champs.Skip(1).Take(15).ToArray())
        Assert.Equal(New String() {"contrôle", "Administrateur"}, champs.Skip(25).ToArray())
    End Sub

End Class
