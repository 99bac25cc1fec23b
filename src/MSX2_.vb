Public Class MSX2_


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        End
    End Sub

    Dim nbposte As Integer

    ''' <summary>
    ''' Indexes run 0 to 2000, so at most 2001 games; a longer index throws and the catch below
    ''' reports it as a read error.
    ''' </summary>
    Dim tableau(2000, 5) As String
    Dim nomfichier As String
    Dim nomdujeu As String
    Dim editeur As String
    Dim annee As String
    Dim nbdisques As String
    Dim nomficconf As String
    Sub New()
        Me.New(".\MSX 2+\00index.txt")
    End Sub
    Sub New(ByVal fichier As String)
        InitializeComponent()

        nomficconf = fichier
        Dim streamLecture As System.IO.StreamReader = Nothing

        Try

            ' On ouvre le fichier de configuration en lecture et on crée un objet manipulable à partir de celui-ci
            streamLecture = New System.IO.StreamReader(nomficconf)
            Dim ligne As String

            ' On lit les deux premières lignes, qui concernent l'en-tête
            ligne = streamLecture.ReadLine()
            ligne = streamLecture.ReadLine()

            ' On boucle jusqu'à la dernière ligne
            Dim iteration As Integer = 0
            ' At end of file ReadLine gives Nothing, which VB compares equal to an empty string,
            ' so a blank line also ends the list.
            Do While (1 = 1)

                'On lit la ligne suivante
                ligne = streamLecture.ReadLine()
                'Si ligne<>"", rendu à la dernière ligne, la méthode Readligne renvoie la valeur de chaine vide
                If (ligne <> "") Then
                    ' On traite la ligne uniquement si elle n'est pas vide
                    nomfichier = ligne.Substring(0, 17)
                    ' File name took columns 0-16; then title 17-48, publisher 49-62, year 63-67,
                    ' disks 75-79, with 68-74 skipped. Lines under 80 characters throw, and
                    ' padding spaces are kept.
                    nomdujeu = ligne.Substring(17, 32)
                    editeur = ligne.Substring(49, 14)
                    annee = ligne.Substring(63, 5)
                    nbdisques = ligne.Substring(75, 5)

                    tableau(iteration, 0) = nomfichier
                    tableau(iteration, 1) = nomdujeu
                    tableau(iteration, 2) = editeur
                    tableau(iteration, 3) = annee
                    tableau(iteration, 4) = nbdisques


                    ListBox1.Items.Add(nomdujeu)
                    iteration = iteration + 1


                End If
                ' Index of the last stored row; -1 when no game was read.
                nbposte = iteration - 1
                If (ligne = "") Then
                    ' La dernière ligne du fichier est atteinte, on quitte la boucle.
                    Exit Do
                End If
            Loop

        Catch exc As Exception
            ' Une erreur est survenue lors de l'accès en lecture du fichier
            ' On interrompt le traitement dans une boite de dialogue
            MsgBox("Une erreur est survenue au cours de l'accès en lecture du fichier de configuration du logiciel." + vbNewLine + _
                   vbNewLine + "Veuillez vérifier l'emplacement : " + nomficconf, MsgBoxStyle.Critical, "Errueur lors e l'ouverture du fichier conf...")
        Finally
            ' On s'occupe d'appeler la méthode Close puisqu'elle libère des ressources systèmes
            If streamLecture IsNot Nothing Then streamLecture.Close()
        End Try

    End Sub
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim i As Integer = 0
        Dim trouve As Boolean = False
        Do While (trouve = False And i < nbposte + 1)
            If (i = ListBox1.SelectedIndex) Then
                trouve = True
            End If
            i = i + 1
        Loop
        If (trouve) Then
            ' i has already moved past the selected row.
            TextBox1.Text = tableau(i - 1, 1)
            TextBox5.Text = tableau(i - 1, 0)
            TextBox2.Text = tableau(i - 1, 2)
            TextBox3.Text = tableau(i - 1, 3)
            TextBox4.Text = tableau(i - 1, 4)

        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        sauvegarder_jeu(nomficconf, TextBox5.Text)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()

    End Sub
End Class
