Partial Public Class Essais

    <SetUp>
    Public Sub Preparer()
        Directory.SetCurrentDirectory(TestContext.CurrentContext.TestDirectory)
    End Sub

    <TearDown>
    Public Sub Ranger()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
        Directory.SetCurrentDirectory(TestContext.CurrentContext.TestDirectory)
    End Sub

    ' Les dossiers des essais restent jusqu'à la fin : le dialogue de Mono rouvre le dernier qu'il a montré.
    <OneTimeTearDown>
    Public Sub Effacer()
        For Each racine As String In Dossiers
            Directory.Delete(racine, True)
        Next
    End Sub

    ' Le démarrage du programme montre le menu, avec son image ; ses quatre boutons ouvrent les catalogues.
    <Test>
    Public Sub Le_demarrage_montre_le_menu_qui_ouvre_les_quatre_catalogues()
        Dim ouvertes As Type() = Nothing
        Dim image As Drawing.Image = Nothing
        Dim minuterie As New Timer With {.Interval = 100}
        AddHandler minuterie.Tick,
            Sub()
                Dim m As main = Application.OpenForms.OfType(Of main)().FirstOrDefault()
                If m Is Nothing Then Return
                minuterie.Stop()
                image = CType(m.Controls("PictureBox1"), PictureBox).Image
                For Each bouton In {"Button5", "Button3", "Button4", "Button1"}
                    Cliquer(m, bouton)
                Next
                ouvertes = Application.OpenForms.Cast(Of Form)().Select(Function(f) f.GetType()).ToArray()
                m.Close()
            End Sub
        minuterie.Start()
        GetType(main).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        minuterie.Dispose()

        Assert.IsNotNull(image)
        CollectionAssert.AreEquivalent({GetType(main), GetType(Msx), GetType(msx2), GetType(MSX2_), GetType(MSXR)}, ouvertes)
    End Sub

    ' Précédent ferme la fenêtre de catalogue, le menu reste, et son bouton la rouvre.
    <TestCase("Button5")>
    <TestCase("Button3")>
    <TestCase("Button4")>
    Public Sub Precedent_ferme_la_fenetre_et_le_menu_la_rouvre(boutonMenu As String)
        Dim m As main = NouveauMenu()
        Cliquer(m, boutonMenu)
        Dim f As Form = Fenetre()
        Cliquer(f, "Button2")
        Assert.IsTrue(f.IsDisposed)
        Assert.IsTrue(m.Visible)

        Cliquer(m, boutonMenu)
        Dim g As Form = Fenetre()
        Assert.AreNotSame(f, g)
        Assert.AreEqual(f.GetType(), g.GetType())
        Assert.IsTrue(g.Visible)
    End Sub
End Class
