Partial Public Class Essais

    ' Chaque catalogue, ouvert par le menu puis par son bouton : ses titres, et les cinq champs du titre choisi.
    <TestCase("Button5", "Button4", "Knightmare|Nemesis|The Goonies", "Nemesis|Konami|1986|RC-742|NEMESIS.ROM")>
    <TestCase("Button5", "Button5", "Head over Heels|Tetris|Batman", "Tetris|Mirrorsoft|1988|Reflexion|TETRIS.DSK")>
    <TestCase("Button5", "Button6", "Manic Miner|Jet Set Willy|Boulder Dash", "Jet Set Willy|Software Projects|1985||JETSETW.CAS")>
    <TestCase("Button3", "Button4", "Vampire Killer|Metal Gear|Usas", "Metal Gear|Konami|1987|RC-750|METAL GEAR.ROM")>
    <TestCase("Button3", "Button5", "Snatcher|SD Snatcher", "SD Snatcher|Konami|1990|3|SDSNATCH.DSK")>
    <TestCase("Button4", "", "Ys III|Seed of Dragon|Laydock 2", "Seed of Dragon|Riverhill Soft|1990|3|SEEDDRAG.DSK")>
    <TestCase("Button1", "", "Fray|Illusion City|Princess Maker", "Illusion City|Micro Cabin|1991|6|ILLUSION.DSK")>
    Public Sub Un_catalogue_liste_ses_jeux_et_montre_le_choisi(boutonMenu As String, bouton As String, titres As String, details As String)
        Dim message As String = Nothing
        Dim f As Form = Ouvrir(boutonMenu, bouton, message)
        Assert.IsNull(message)

        Dim liste As String() = titres.Split("|"c)
        Dim attendus As String() = details.Split("|"c)
        Assert.AreEqual(liste, Outils.Titres(f))
        Assert.AreEqual(attendus, Outils.Details(f, Array.IndexOf(liste, attendus(0))))
    End Sub

    ' Deux lignes du même titre : choisir la seconde montre la seconde.
    <TestCase("Button5", "Button4", "MSX1/Roms MSX1/00index.txt")>
    <TestCase("Button3", "Button4", "MSX 2/Roms MSX2/00index.txt")>
    <TestCase("Button4", "", "MSX 2+/00index.txt")>
    Public Sub Un_titre_en_double_montre_la_ligne_choisie(boutonMenu As String, bouton As String, chemin As String)
        Dim lignes As String() = Exemple(chemin)
        Dossier(chemin, lignes(0), lignes(1), lignes(2), "COPIE" & lignes(2).Substring(5))
        Dim f As Form = Ouvrir(boutonMenu, bouton)

        Assert.AreEqual(2, Titres(f).Length)
        Assert.AreEqual("COPIE", Details(f, 1)(4).Substring(0, 5))
    End Sub

    ' Un index de plus de 501 jeux est lu en entier, sans message.
    <TestCase("Button3", "Button4", "MSX 2/Roms MSX2/00index.txt")>
    <TestCase("Button4", "", "MSX 2+/00index.txt")>
    Public Sub Un_long_index_est_lu_en_entier(boutonMenu As String, bouton As String, chemin As String)
        Dim lignes As String() = Exemple(chemin)
        Dossier(chemin, lignes.Take(2).Concat(Enumerable.Repeat(lignes(2), 600)).ToArray())
        Dim message As String = Nothing
        Dim f As Form = Ouvrir(boutonMenu, bouton, message)

        Assert.IsNull(message)
        Assert.AreEqual(600, Titres(f).Length)
    End Sub

    ' Un second catalogue lu dans la même fenêtre remplace la liste et les lignes du premier.
    <TestCase("Button5", "Button6", "Manic Miner|Jet Set Willy|Boulder Dash")>
    <TestCase("Button3", "Button5", "Snatcher|SD Snatcher")>
    Public Sub Un_second_catalogue_remplace_le_premier(boutonMenu As String, bouton As String, titres As String)
        Dim f As Form = Ouvrir(boutonMenu, "Button4")
        Cliquer(f, bouton)

        Assert.AreEqual(titres.Split("|"c), Outils.Titres(f))
        Assert.AreEqual(titres.Split("|"c)(1), Details(f, 1)(0))
    End Sub

    ' Un index absent, ou une ligne trop courte pour sa mise en page : le message donne le chemin,
    ' les titres lus avant restent et se choisissent, et l'index n'est plus tenu ouvert.
    <TestCase("Button5", "Button4", "MSX1/Roms MSX1/00index.txt", False)>
    <TestCase("Button5", "Button4", "MSX1/Roms MSX1/00index.txt", True)>
    <TestCase("Button3", "Button4", "MSX 2/Roms MSX2/00index.txt", False)>
    <TestCase("Button3", "Button4", "MSX 2/Roms MSX2/00index.txt", True)>
    <TestCase("Button4", "", "MSX 2+/00index.txt", False)>
    <TestCase("Button4", "", "MSX 2+/00index.txt", True)>
    Public Sub Un_index_illisible_montre_le_message(boutonMenu As String, bouton As String, chemin As String, court As Boolean)
        Dim lignes As String() = Exemple(chemin)
        If court Then Dossier(chemin, lignes(0), lignes(1), lignes(2), lignes(3), "COURT") Else Dossier("")
        Dim texte As String = Nothing
        Dim f As Form = Ouvrir(boutonMenu, bouton, texte)

        StringAssert.EndsWith(": .\" & chemin.Replace("/", "\"), texte)
        Assert.AreEqual(If(court, 2, 0), Titres(f).Length)
        If Not court Then Return
        Assert.AreEqual(Titres(f)(1), Details(f, 1)(0))
        File.WriteAllText(chemin, "")
    End Sub
End Class
