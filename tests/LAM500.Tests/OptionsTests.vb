''' <summary>
''' Checks the options window: the two key sets and the count are saved together in lettres.dat and
''' the delay in time, Form1's cell lists follow names added or removed, and invalid entries are
''' refused with a message and leave both files unchanged.
''' </summary>
Public Class OptionsTests

    <Fact>
    Public Sub Les_touches_ecrites_par_options_sont_comptees()
        Dim p As New Pilote
        Dim lu As String = Nothing
        p.Repondre("options", Sub(f)
                                  Dim o As options = DirectCast(f, options)
                                  lu = o.TextBox1.Text & "/" & o.TextBox2.Text & "/" & o.TextBox3.Text & "/" & o.TextBox4.Text
                                  ' Eight keys and three keys, as in the defaults qsdfghjk and
                                  ' wxc.
                                  o.TextBox1.Text = "azertyui"
                                  o.TextBox2.Text = "opm"
                                  o.TextBox3.Text = "10"
                                  o.TextBox4.Text = "2"
                                  o.Button1.PerformClick()
                              End Sub)
        p.Lancer(Sub(f)
                     f.MenuItem4.PerformClick()
                     ' Form1 shows the first key of the first set and the last key of the second.
                     Assert.Equal("a", f.Label20.Text)
                     Assert.Equal("m", f.Label60.Text)
                     ' With a count of 10, nine presses leave Label11 hidden; the tenth shows it
                     ' with 100 while Label2 holds the 10 presses.
                     Pilote.Taper(f, "aaaaaaaaa")
                     Assert.False(f.Label11.Visible)
                     Pilote.Taper(f, "a")
                     Assert.Equal("10", f.Label2.Text)
                     Assert.Equal("100", f.Label11.Text)
                 End Sub)
        Assert.Equal("qsdfghjk/wxc/100/5", lu)
        Assert.Equal("azertyuiopm10", File.ReadAllText(p.Fichier("lettres.dat")).Trim())
        ' The delay box is multiplied by 60000: 2 gives 120000, and the default 5 the 300000 kept
        ' by the last test.
        Assert.Equal("120000", File.ReadAllText(p.Fichier("time")).Trim())
    End Sub

    <Fact>
    Public Sub Un_nom_de_cellule_ajoute_est_propose_et_un_supprime_ne_l_est_plus()
        Dim p As New Pilote
        p.Repondre("options", Sub(f)
                                  Dim o As options = DirectCast(f, options)
                                  o.TextBox5.Text = "Plasmocytes"
                                  o.Button3.PerformClick()
                                  o.ListBox1.SelectedItem = "Blastes"
                                  o.Button4.PerformClick()
                                  o.Button2.PerformClick()
                              End Sub)
        p.Lancer(Sub(f)
                     f.MenuItem4.PerformClick()
                     For Each liste As ComboBox In {f.ComboBox1, f.ComboBox6}
                         Assert.Contains("Plasmocytes", liste.Items.Cast(Of String)())
                         Assert.DoesNotContain("Blastes", liste.Items.Cast(Of String)())
                     Next
                 End Sub)
    End Sub

    <Fact>
    Public Sub Des_touches_repetees_un_nombre_nul_ou_un_delai_non_entier_sont_refuses()
        Dim p As New Pilote
        p.Repondre("options", Sub(f)
                                  Dim o As options = DirectCast(f, options)
                                  ' q is already in the first set, so wxq is refused; each refused
                                  ' value is restored before the next try, so every click fails
                                  ' for one reason only.
                                  o.TextBox2.Text = "wxq"
                                  o.Button1.PerformClick()
                                  o.TextBox2.Text = "wxc"
                                  o.TextBox3.Text = "0"
                                  o.Button1.PerformClick()
                                  o.TextBox3.Text = "100"
                                  o.TextBox4.Text = "un"
                                  o.Button1.PerformClick()
                                  o.Button2.PerformClick()
                              End Sub)
        p.Lancer(Sub(f) f.MenuItem4.PerformClick())
        ' One message per refusal, with lettres.dat and time keeping their default contents.
        Assert.Equal(3, p.Messages().Count)
        Assert.Equal("qsdfghjkwxc100", File.ReadAllText(p.Fichier("lettres.dat")).Trim())
        Assert.Equal("300000", File.ReadAllText(p.Fichier("time")).Trim())
    End Sub

End Class
