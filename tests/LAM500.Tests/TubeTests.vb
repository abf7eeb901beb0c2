''' <summary>
''' Drives Form1 end to end through Pilote: keystrokes are typed into the form, the tube-number
''' dialog is answered by registered callbacks, and assertions read labels, the list box and the
''' listeAttente.db file that Pilote locates. Each test builds its own Pilote, so tests share no
''' state. Checks run inside the Lancer callback while the form is live, and file contents captured
''' there are asserted after it returns.
''' </summary>
Public Class TubeTests

    ''' <summary>
    ''' Fills the dialog's TextBox1 with the given number and confirms with Button1; an empty string
    ''' exercises the refusal path.
    ''' </summary>
    Private Shared Sub Numero(ByVal f As Form, ByVal numero As String)
        Dim n As numeroTube = DirectCast(f, numeroTube)
        n.TextBox1.Text = numero
        n.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub Un_tube_enregistre_attend_se_moyenne_puis_se_supprime()
        Dim p As New Pilote
        Dim ligne As String = Nothing
        p.Repondre("numeroTube", Sub(f) Numero(f, "T1"))
        p.Lancer(Sub(f)
                     ' Sixty q and forty s give 60 in Label11, matching the 60|40 fields expected
                     ' in the saved line.
                     Pilote.Taper(f, New String("q"c, 60) & New String("s"c, 40))
                     Assert.Equal("60", f.Label11.Text)
                     f.Button4.PerformClick()
                     ' Read while the tube is still queued; the file is checked again after
                     ' Button7 removes it, when it must be empty.
                     ligne = File.ReadAllText(p.Fichier("listeAttente.db"))
                     Assert.Equal(New Object() {"T1"}, f.ListBox1.Items.Cast(Of Object)().ToArray())
                     Assert.Equal("0", f.Label9.Text)
                     f.ListBox1.SelectedIndex = 0
                     Assert.True(f.Label38.Visible)
                     Assert.Equal("60", f.Label38.Text)
                     Pilote.Taper(f, New String("q"c, 40) & New String("s"c, 60))
                     ' A second measurement of 40 q is averaged with the stored 60, so (60+40)/2 =
                     ' 50 appears in both labels.
                     f.Button3.PerformClick()
                     Assert.Equal("50", f.Label38.Text)
                     Assert.Equal("50", f.Label39.Text)
                     f.Button7.PerformClick()
                     Assert.Empty(f.ListBox1.Items)
                 End Sub)
        Assert.StartsWith("T1|60|40|0|0|0|-Aucune-|0|", ligne)
        Assert.Equal("", File.ReadAllText(p.Fichier("listeAttente.db")))
    End Sub

    <Fact>
    Public Sub Un_numero_vide_est_refuse_et_un_numero_annule_n_ajoute_rien()
        Dim p As New Pilote
        ' The empty number is refused with one message before T1 is accepted; the next dialog is
        ' cancelled, so only one list item and one file line remain.
        p.Repondre("numeroTube", Sub(f)
                                     Numero(f, "")
                                     Numero(f, "T1")
                                 End Sub)
        p.Repondre("numeroTube", Sub(f) DirectCast(f, numeroTube).Button2.PerformClick())
        p.Lancer(Sub(f)
                     Pilote.Taper(f, New String("q"c, 100))
                     f.Button4.PerformClick()
                     Pilote.Taper(f, New String("s"c, 100))
                     f.Button4.PerformClick()
                     Assert.Equal(New Object() {"T1"}, f.ListBox1.Items.Cast(Of Object)().ToArray())
                 End Sub)
        Assert.Equal(New String() {"message:Tapez le numéro du tube"}, p.Messages().ToArray())
        Assert.Single(File.ReadAllLines(p.Fichier("listeAttente.db")))
    End Sub

    <Fact>
    Public Sub Annuler_une_touche_supplementaire_garde_le_total()
        Dim p As New Pilote
        p.Lancer(Sub(f)
                     ' Two q and one extra w: Label52 counts the extra key apart from the Label9
                     ' total, and Button8 undoes it without lowering that total.
                     Pilote.Taper(f, "qqw")
                     Assert.Equal("1", f.Label52.Text)
                     f.Button8.PerformClick()
                     Assert.Equal("0", f.Label52.Text)
                     Assert.Equal("2", f.Label9.Text)
                     Pilote.Taper(f, "q")
                     Assert.Equal("3", f.Label9.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Une_touche_supplementaire_apres_le_signal_ne_decale_pas_le_suivant()
        Dim p As New Pilote
        ' compteurSon is private, so it is read by reflection.
        Dim son As Reflection.FieldInfo = GetType(Form1).GetField("compteurSon", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        p.Lancer(Sub(f)
                     Pilote.Taper(f, New String("q"c, 100))
                     Assert.Equal(2, son.GetValue(f))
                     Pilote.Taper(f, "w")
                     Assert.Equal("1", f.Label52.Text)
                     ' The extra key typed after the 100 q leaves the counter at 2.
                     Assert.Equal(2, son.GetValue(f))
                 End Sub)
    End Sub

End Class
