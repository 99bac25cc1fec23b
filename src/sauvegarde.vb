Module sauvegarde

    ' Copie le fichier du jeu choisi, pris dans le dossier du 00index.txt ouvert, à l'endroit que
    ' l'utilisateur choisit. Sans jeu choisi, ou sans son fichier dans ce dossier, la lecture échoue.
    Sub sauvegarder_jeu(ByVal fichier As String, ByVal nomfichier As String)
        Dim source As String = Trim(nomfichier)
        Dim dialogue As New SaveFileDialog
        dialogue.FileName = source

        Try
            source = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(fichier), source)
            Dim donnees As Byte() = System.IO.File.ReadAllBytes(source)

            If dialogue.ShowDialog() = DialogResult.OK Then
                System.IO.File.WriteAllBytes(dialogue.FileName, donnees)
            End If
        Catch ex As Exception
            MsgBox("Une erreur est survenue au cours de la copie du jeu." & vbNewLine & vbNewLine & "Veuillez vérifier l'emplacement : " & source, MsgBoxStyle.Critical, "Erreur lors de la sauvegarde du jeu")
        End Try
    End Sub
End Module
