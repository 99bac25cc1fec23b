Public Class MSXR
    Inherits MSX2_

    ' La fenêtre du MSX 2+, dans la même mise en page, pour les jeux MSX Turbo R.
    Sub New()
        MyBase.New(".\MSX Turbo R\00index.txt")
        Me.Text = "MSX Turbo R"
    End Sub
End Class
