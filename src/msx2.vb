''' <summary>
''' Windows form that loads a fixed-width text index of MSX2 games, either the ROM list or the disk
''' list, and shows each game's fields when a title is picked. Button4 and Button5 set the shared
''' path in fichier and the MSX2_rom/msx2_disk layout flags, then call lecture_msx. lecture_msx
''' fills tableau row by row and adds each title to ListBox1 in the same order, so a list index is
''' also a tableau row. ListBox1_SelectedIndexChanged reads that row back into the text boxes,
''' bounded by nbposte. Until a list has been loaded, selecting and saving have no data to work on.
''' </summary>
Public Class msx2

    Dim nbposte As Integer

    'Déclarations pour lecture du fichier
    Dim tableau(2000, 5) As String

    Dim nomfichier, nomdujeu, editeur, annee, nbdisques, fichier As String
    Dim MSX2_rom, msx2_disk As Boolean

    ''' <summary>
    ''' End stops the whole application at once, while Button2 only closes this form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        End
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim pointeur As Integer
        Dim JEUTrouve As Boolean

        pointeur = 0
        JEUTrouve = False

        ' Only the selected row is shown, so duplicate titles each show their own entry.
        Do While Not (JEUTrouve) And pointeur < nbposte + 1
            ' The loop stops with pointeur one past the selected index. For example, SelectedIndex
            ' 3 leaves pointeur at 4, so row 3 is shown. An index of -1, which is what an empty or
            ' cleared list gives, never matches, and the text boxes keep their old values.
            If pointeur = ListBox1.SelectedIndex Then
                JEUTrouve = True
            End If
            pointeur = pointeur + 1
        Loop

        ' TextBox5 receives the file name column, and TextBox1 receives the title.
        If JEUTrouve Then
            TextBox1.Text = tableau(pointeur - 1, 1)
            TextBox5.Text = tableau(pointeur - 1, 0)
            TextBox2.Text = tableau(pointeur - 1, 2)
            TextBox3.Text = tableau(pointeur - 1, 3)
            TextBox4.Text = tableau(pointeur - 1, 4)
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        MSX2_rom = True
        msx2_disk = False
        fichier = ".\MSX 2\Roms MSX2\00index.txt"
        lecture_msx()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        MSX2_rom = False
        msx2_disk = True
        fichier = ".\MSX 2\Disk\00index.txt"
        lecture_msx()
    End Sub

    Public Sub lecture_msx()
        Dim nbr_jeux As Integer
        Dim PTR_texte As String

        ' tableau is not cleared here. Rows from an earlier, longer list stay in the array but sit
        ' beyond nbposte.
        ListBox1.Items.Clear()
        Dim MonStreamReader As System.IO.StreamReader = Nothing

        'Lecture fichier select MSX
        Try
            MonStreamReader = New System.IO.StreamReader(fichier)

            ' The first two lines of the index are the title and the column header, so the game
            ' records start on the third line.
            PTR_texte = MonStreamReader.ReadLine()  ' 1 ère ligne (titre) = ignoré
            PTR_texte = MonStreamReader.ReadLine()  ' 2 ème ligne (entête) = ignoré

            'Lecture données fichier 
            '--------------------------
            nbr_jeux = 0

            Do
                PTR_texte = MonStreamReader.ReadLine    'Lecture d'une ligne (donc d'un jeu)

                ' ReadLine returns Nothing at end of file, which VB treats as equal to "". Reading
                ' therefore stops either at the end of the file or at the first blank line.
                If PTR_texte <> "" Then      'tant que la ligne lue n'est pas vide

                    '0        1         2         3         4         5         6         7         8         9         10
                    '1234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789

                    'Super Wonder Boy (demo)                Wonder Boy 90             Sega          1990    ++++++++++    1 disks
                    'SMB3.Rom                               Super Mario Bros. 3       Hudson        1991    ++++++++++    2 disks

                    If MSX2_rom = True Then

                        ' ROM layout: file name in columns 0 to 27, title 29 to 54, publisher 58
                        ' to 70, year 71 to 78, disks 79 to 88. Each field keeps its trailing
                        ' padding spaces.
                        nomfichier = PTR_texte.Substring(0, 28)
                        nomdujeu = PTR_texte.Substring(29, 26)
                        editeur = PTR_texte.Substring(58, 13)
                        annee = PTR_texte.Substring(71, 8)
                        nbdisques = PTR_texte.Substring(79, 10)
                    Else
                        ' Disk layout: file name 0 to 18, title 20 to 60, publisher 62 to 80, year
                        ' 81 to 87, and the disk count as the single character at column 88.
                        nomfichier = PTR_texte.Substring(0, 19)
                        nomdujeu = PTR_texte.Substring(20, 41)
                        editeur = PTR_texte.Substring(62, 19)
                        annee = PTR_texte.Substring(81, 7)
                        nbdisques = PTR_texte.Substring(88, 1)
                    End If

                    ' tableau rows run 0 to 2000, so at most 2001 games fit.
                    tableau(nbr_jeux, 0) = nomfichier
                    tableau(nbr_jeux, 1) = nomdujeu
                    tableau(nbr_jeux, 2) = editeur
                    tableau(nbr_jeux, 3) = annee
                    tableau(nbr_jeux, 4) = nbdisques

                    ' Each title is added in the same step as its tableau row. This keeps list
                    ' index and array row equal, which the selection handler relies on.
                    ListBox1.Items.Add(nomdujeu)

                    nbr_jeux = nbr_jeux + 1

                End If

            Loop Until PTR_texte = ""
        Catch Exept As Exception
            MsgBox("Une erreur est survenue au cours de l'accès en lecture du fichier de configuration du logiciel." & vbCrLf & vbCrLf & "Veuillez vérifier l'emplacement : " & fichier, MsgBoxStyle.Critical, "Errueur lors e l'ouverture du fichier conf...")
        Finally
            ' nbposte is the last valid row. If the file cannot be opened, nbr_jeux stays 0,
            ' nbposte becomes -1 and the selection search loop never runs.
            nbposte = nbr_jeux - 1
            If MonStreamReader IsNot Nothing Then MonStreamReader.Close()
        End Try
    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Passes the current index path and the file name shown in TextBox5.
        sauvegarder_jeu(fichier, TextBox5.Text)
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
