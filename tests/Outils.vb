' Outils des essais : ouvrir les fenêtres comme l'utilisateur et répondre à leurs fenêtres modales.
Module Outils

    ' Lance action ; un message qu'elle ouvre est fermé et son texte rendu (Nothing sans message),
    ' un dialogue de fichier passe à dialogue, ou est annulé.
    Function Modales(action As Action, Optional dialogue As Action(Of Form) = Nothing) As String
        Dim texte As String = Nothing
        Dim occupe As Boolean = False
        Dim minuterie As New Timer With {.Interval = 100}
        AddHandler minuterie.Tick,
            Sub()
                Dim f As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                If f Is Nothing Then Return
                Dim champ = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                If champ IsNot Nothing Then
                    texte = champ.GetValue(f)
                    f.Close()
                ElseIf dialogue Is Nothing Then
                    f.Close()
                ElseIf Not occupe Then
                    ' Hors du Tick, pour que la minuterie ferme les messages que le dialogue ouvre lui-même.
                    occupe = True
                    f.BeginInvoke(Sub()
                                      dialogue(f)
                                      occupe = False
                                  End Sub)
                End If
            End Sub
        minuterie.Start()
        action()
        minuterie.Dispose()
        Return texte
    End Function

    ' Clique le bouton nom de la fenêtre f ; rend le texte du message qu'il a montré, ou Nothing.
    Function Cliquer(f As Form, nom As String, Optional dialogue As Action(Of Form) = Nothing) As String
        Return Modales(Sub() CType(f.Controls(nom), Button).PerformClick(), dialogue)
    End Function

    ' Le menu, fait et montré comme au démarrage.
    Function NouveauMenu() As main
        Dim m As New main()
        m.Show()
        Return m
    End Function

    ' La fenêtre de catalogue ouverte à côté du menu.
    Function Fenetre() As Form
        Return Application.OpenForms.Cast(Of Form)().Last(Function(f) Not TypeOf f Is main)
    End Function

    ' Ouvre une fenêtre de catalogue par le bouton du menu, puis lit le catalogue de son bouton, quand
    ' il est donné ; message rend le texte d'un message montré en chemin, ou Nothing.
    Function Ouvrir(boutonMenu As String, bouton As String, Optional ByRef message As String = Nothing) As Form
        message = Cliquer(NouveauMenu(), boutonMenu)
        Dim f As Form = Fenetre()
        If bouton <> "" Then message = If(Cliquer(f, bouton), message)
        Return f
    End Function

    Function Titres(f As Form) As String()
        Return CType(f.Controls("ListBox1"), ListBox).Items.Cast(Of String)().Select(Function(t) t.Trim()).ToArray()
    End Function

    ' Choisit la ligne index de la liste ; rend nom, éditeur, année, quatrième champ et fichier.
    Function Details(f As Form, index As Integer) As String()
        CType(f.Controls("ListBox1"), ListBox).SelectedIndex = index
        Return {"TextBox1", "TextBox2", "TextBox3", "TextBox4", "TextBox5"}.Select(Function(n) f.Controls(n).Text.Trim()).ToArray()
    End Function

    Public Dossiers As New List(Of String)

    ' Un dossier neuf devient le dossier courant ; chemin y reçoit les lignes, quand il est donné.
    Function Dossier(chemin As String, ParamArray lignes As String()) As String
        Dim racine As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(racine)
        Dossiers.Add(racine)
        If chemin <> "" Then
            Directory.CreateDirectory(Path.Combine(racine, Path.GetDirectoryName(chemin)))
            File.WriteAllLines(Path.Combine(racine, chemin), lignes)
        End If
        Directory.SetCurrentDirectory(racine)
        Return racine
    End Function

    ' Les lignes du catalogue d'exemple livré avec le programme.
    Function Exemple(chemin As String) As String()
        Return File.ReadAllLines(Path.Combine(TestContext.CurrentContext.TestDirectory, chemin))
    End Function
End Module
