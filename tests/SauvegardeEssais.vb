Partial Public Class Essais

    ' Le dialogue propose le nom du fichier du jeu choisi ; le jeu est copié, octet pour octet, là où il est demandé.
    <TestCase("Button5", "Button4", "MSX1/Roms MSX1/00index.txt")>
    <TestCase("Button3", "Button5", "MSX 2/Disk/00index.txt")>
    <TestCase("Button4", "", "MSX 2+/00index.txt")>
    Public Sub Sauvegarder_copie_le_jeu_choisi(boutonMenu As String, bouton As String, chemin As String)
        Dim racine As String = Dossier(chemin, Exemple(chemin))
        Dim f As Form = Ouvrir(boutonMenu, bouton)
        Dim jeu As String = Details(f, 1)(4)
        Dim octets As Byte() = {0, 77, 83, 88, 255}
        File.WriteAllBytes(Path.Combine(racine, Path.GetDirectoryName(chemin), jeu), octets)
        Dim copie As String = Path.Combine(racine, "copie")
        Dim propose As String = Nothing

        Cliquer(f, "Button3",
            Sub(d)
                For Each nom As ComboBox In d.Controls.OfType(Of ComboBox)().Where(Function(c) c.Text = jeu).ToList()
                    propose = nom.Text
                    nom.Text = copie
                Next
                Dim enregistrer As Button = d.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = "Save")
                If enregistrer Is Nothing Then d.Close() Else enregistrer.PerformClick()
            End Sub)
        Assert.AreEqual(jeu, propose)
        Assert.AreEqual(octets, File.ReadAllBytes(copie))
    End Sub

    ' Sans jeu choisi, puis sans son fichier dans le dossier du catalogue : pas de dialogue, le message
    ' donne le chemin.
    <Test>
    Public Sub Sauvegarder_sans_fichier_montre_le_message()
        Dim f As Form = Ouvrir("Button5", "Button4")

        StringAssert.Contains("Roms MSX1", Cliquer(f, "Button3"))
        Details(f, 0)
        StringAssert.Contains("KNIGHTMARE.ROM", Cliquer(f, "Button3"))
    End Sub
End Class
