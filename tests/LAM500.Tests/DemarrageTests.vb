''' <summary>
''' Checks startup: showing the protection window lowers the trial count in Protect\essai.dat,
''' identification then opens Form1, and with no trial left Form1 closes before any scenario runs.
''' </summary>
Public Class DemarrageTests

    <Fact>
    Public Sub L_essai_compte_une_utilisation_puis_ouvre_Form1()
        Dim p As New Pilote
        Dim licence As String = Nothing
        p.Repondre("protection", Sub(f)
                                     licence = DirectCast(f, protection).Button4.Text
                                     f.Close()
                                 End Sub)
        p.Lancer(Sub(f)
                     Assert.True(f.Visible)
                     Assert.Equal("Administrateur", f.Label27.Text)
                     Assert.Equal("q", f.Label20.Text)
                     Assert.Equal("c", f.Label60.Text)
                     Assert.Equal("0", f.Label9.Text)
                 End Sub)
        ' Ten uses are announced and the file then holds 9, so one use is counted at this start.
        Assert.Equal("Vous avez 10 utilisations gratuites", licence)
        Assert.Equal("9", File.ReadAllText(p.Fichier("Protect\essai.dat")).Trim())
        Assert.Equal(New String() {"protection", "CODE"}, p.Vues.ToArray())
    End Sub

    <Fact>
    Public Sub Sans_clef_ni_essai_restant_Form1_se_ferme()
        Dim p As New Pilote
        Dim ouvert As Boolean
        Directory.CreateDirectory(p.Fichier("Protect"))
        File.WriteAllText(p.Fichier("Protect\essai.dat"), "0")
        ' ouvert is only set once Form1 is shown, so false means it closed during loading, before
        ' any CODE window.
        p.Lancer(Sub(f) ouvert = True)
        Assert.False(ouvert)
        Assert.Equal(New String() {"protection"}, p.Vues.ToArray())
    End Sub

End Class
