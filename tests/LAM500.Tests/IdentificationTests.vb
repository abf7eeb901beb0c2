''' <summary>
''' Checks identification and user management: codes are looked up among the users of
''' Utilisateurs.db, the current user is written to UT.db as name|code|level, new users get the
''' Partiel level, only a Total user may add or delete, an inactivity delay brings CODE back, and
''' quitting or closing CODE empties UT.db.
''' </summary>
Public Class IdentificationTests

    <Fact>
    Public Sub Un_code_connu_ecrit_son_utilisateur_dans_UT_et_un_inconnu_non()
        Dim p As New Pilote
        Dim apresInconnu As Boolean
        p.Repondre("CODE", Sub(f)
                               Pilote.Identifier(f, "9999")
                               ' An unknown code must leave UT.db absent; the same window is then
                               ' given 1234.
                               apresInconnu = File.Exists(p.Fichier("UT.db"))
                               Pilote.Identifier(f, "1234")
                           End Sub)
        p.Lancer(Sub(f) Assert.Equal("Administrateur", f.Label27.Text))
        Assert.False(apresInconnu)
        Assert.Equal(New String() {"message:Code inconnu"}, p.Messages().ToArray())
        Assert.Equal("Administrateur|1234|Total", File.ReadAllText(p.Fichier("UT.db")).Trim())
    End Sub

    <Fact>
    Public Sub Un_utilisateur_Total_ajoute_un_utilisateur_qui_peut_se_connecter()
        Dim p As New Pilote
        p.Repondre("Utilisateurs", Sub(f)
                                       Dim u As Utilisateurs = DirectCast(f, Utilisateurs)
                                       u.TextBox1.Text = "Martin"
                                       u.TextBox2.Text = "1234"
                                       ' 1234 already belongs to Administrateur, so the first add
                                       ' is refused with a message and only the retry with 5678
                                       ' adds Martin.
                                       u.Button1.PerformClick()
                                       u.TextBox2.Text = "5678"
                                       u.Button1.PerformClick()
                                       Assert.Equal(New Object() {"Administrateur", "Martin"}, u.ListBox1.Items.Cast(Of Object)().ToArray())
                                       f.Close()
                                   End Sub)
        ' The first CODE response serves startup, the second the identification opened by
        ' MenuItem5, which must switch Label27 to Martin.
        p.Repondre("CODE", Sub(f) Pilote.Identifier(f, "1234"))
        p.Repondre("CODE", Sub(f) Pilote.Identifier(f, "5678"))
        p.Lancer(Sub(f)
                     f.MenuItem2.PerformClick()
                     f.MenuItem5.PerformClick()
                     Assert.Equal("Martin", f.Label27.Text)
                 End Sub)
        Assert.Equal(New String() {"message:Ce code est déjà utilisé"}, p.Messages().ToArray())
        ' The new user is appended with the Partiel level.
        Assert.Equal("Martin|5678|Partiel", File.ReadAllLines(p.Fichier("Utilisateurs.db")).Last())
    End Sub

    <Fact>
    Public Sub Un_utilisateur_Partiel_ne_peut_ni_ajouter_ni_supprimer()
        Dim p As New Pilote
        File.AppendAllText(p.Fichier("Utilisateurs.db"), "Martin|5678|Partiel" & vbLf)
        Dim avant As String = File.ReadAllText(p.Fichier("Utilisateurs.db"))
        p.Repondre("CODE", Sub(f) Pilote.Identifier(f, "5678"))
        p.Repondre("Utilisateurs", Sub(f)
                                       Dim u As Utilisateurs = DirectCast(f, Utilisateurs)
                                       u.TextBox1.Text = "Durand"
                                       u.TextBox2.Text = "4321"
                                       u.Button1.PerformClick()
                                       u.ListBox1.SelectedIndex = 0
                                       u.Button2.PerformClick()
                                       f.Close()
                                   End Sub)
        p.Lancer(Sub(f) f.MenuItem2.PerformClick())
        ' Neither the add nor the deletion of row 0 may change a single byte of the file.
        Assert.Equal(avant, File.ReadAllText(p.Fichier("Utilisateurs.db")))
    End Sub

    <Fact>
    Public Sub Apres_une_autre_fenetre_le_delai_d_inactivite_ramene_l_identification()
        Dim p As New Pilote
        ' The time file holds the delay in milliseconds; 400 is well under the 1500 ms wait, so at
        ' least one new CODE window is expected.
        File.WriteAllText(p.Fichier("time"), "400" & vbLf)
        Dim retours As Integer
        p.Lancer(Sub(f)
                     f.MenuItem4.PerformClick()
                     retours = p.Vues.FindAll(Function(v) v = "CODE").Count
                     ' Attendre keeps the message loop running so Form1's timers can fire; each
                     ' returning CODE is answered by Pilote with 1234, which keeps Form1 visible.
                     Pilote.Attendre(1500)
                     retours = p.Vues.FindAll(Function(v) v = "CODE").Count - retours
                     Assert.True(f.Visible)
                 End Sub)
        Assert.True(retours >= 1)
    End Sub

    <Fact>
    Public Sub Quitter_ou_fermer_l_identification_vide_UT()
        Dim p As New Pilote
        Dim apresQuitter As String = Nothing
        p.Repondre("CODE", Sub(f) DirectCast(f, CODE).Button2.PerformClick())
        p.Repondre("CODE", Sub(f) f.Close())
        ' Runs CODE alone, without Form1; its two responses are used in order, quitting through
        ' Button2, then closing the window.
        p.Executer(Sub()
                       Dim c As New CODE
                       File.WriteAllText(p.Fichier("UT.db"), "Administrateur|1234|Total")
                       c.ShowDialog()
                       apresQuitter = File.ReadAllText(p.Fichier("UT.db"))
                       File.WriteAllText(p.Fichier("UT.db"), "Administrateur|1234|Total")
                       c.ShowDialog()
                   End Sub)
        Assert.Equal("", apresQuitter)
        Assert.Equal("", File.ReadAllText(p.Fichier("UT.db")))
    End Sub

End Class
