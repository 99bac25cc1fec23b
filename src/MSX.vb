''' <summary>
''' Lists MSX games from one of three fixed-width index files and shows the fields of the selected
''' entry. Buttons 4, 5 and 6 set the mode flags and the file path in fichier, then call
''' lecture_msx. lecture_msx fills tableau and ListBox1 in the same order, so a list index is also a
''' row index. The flags must be set before the call because they pick the column layout. nbposte
''' holds the last filled row for the selection handler.
''' </summary>
Public Class Msx

    Dim nbposte As Integer
    ''' <summary>
    ''' Each row holds file name, title, publisher, year and the mode-dependent field shown beside
    ''' Label4, in columns 0 to 4.
    ''' </summary>
    Dim tableau(2000, 5) As String
    Dim nomfichier, nomdujeu, editeur, annee, nbdisques, fichier As String
    Dim MSX_rom As Boolean


    Private msx_disk, msx_k7 As Boolean
    ''' <summary>
    ''' End stops the whole application at once, while Button2 only closes this form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        End
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim n As Integer = 0
        Dim trouve As Boolean = False

        ' Scans rows 0 to nbposte and stops at the selected row, so duplicate titles each show
        ' their own details.
        Do While trouve = False And n < nbposte + 1
            If n = ListBox1.SelectedIndex Then
                trouve = True
            End If
            n = n + 1
        Loop

        ' The loop leaves n one past the match, hence n - 1: SelectedIndex 2 exits with n = 3 and
        ' reads row 2. An index of -1 after Items.Clear matches nothing, so the boxes keep their
        ' text.
        If trouve = True Then
            TextBox1.Text = tableau(n - 1, 1)
            TextBox5.Text = tableau(n - 1, 0)
            TextBox2.Text = tableau(n - 1, 2)
            TextBox3.Text = tableau(n - 1, 3)
            TextBox4.Text = tableau(n - 1, 4)


        End If
    End Sub



    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' lecture_msx tests MSX_rom first, then msx_disk, and reads any other case as the cassette
        ' layout.
        MSX_rom = True
        msx_k7 = False
        msx_disk = False
        Label4.Text = "N° ROM"
        fichier = ".\MSX1\Roms MSX1\00index.txt"
        lecture_msx()

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        MSX_rom = False
        msx_disk = True
        msx_k7 = False
        fichier = ".\MSX1\Disk\00index.txt"
        Label4.Text = "Genre"
        lecture_msx()

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        MSX_rom = False
        msx_disk = False
        msx_k7 = True
        Label4.Text = ""
        fichier = ".\MSX1\K7 MSX\00index.txt"
        lecture_msx()

    End Sub
    Sub lecture_msx()
        Dim i As Integer
        Dim ligne As String

        ListBox1.Items.Clear()
        Dim fileReader As System.IO.StreamReader = Nothing

        Try

            fileReader = New System.IO.StreamReader(fichier)
            ' Two header lines are skipped before the data rows.
            ligne = fileReader.ReadLine
            ligne = fileReader.ReadLine
            'lecture du fichier ligne par ligne
            i = 0
            Do
                ligne = fileReader.ReadLine()

                ' An empty line or the end of file stops reading, since VB compares Nothing as
                ' equal to "".
                If ligne <> "" Then
                    If MSX_rom = True Then
                        ' A ROM line needs at least 89 characters (79 + 10); a shorter one makes
                        ' Substring throw, and the Catch keeps the rows already added.
                        nomfichier = ligne.Substring(0, 22)
                        nomdujeu = ligne.Substring(22, 33)
                        editeur = ligne.Substring(55, 16)
                        annee = ligne.Substring(71, 8)
                        nbdisques = ligne.Substring(79, 10)
                    Else
                        If msx_disk = True Then
                            nomfichier = ligne.Substring(0, 13)
                            nomdujeu = ligne.Substring(13, 40)
                            ' The disk layout is read out of column order: year at 89 and
                            ' publisher at 94, so lines need 114 characters.
                            editeur = ligne.Substring(94, 20)
                            annee = ligne.Substring(89, 5)
                            nbdisques = ligne.Substring(74, 15)

                        Else
                            nomfichier = ligne.Substring(0, 29)
                            nomdujeu = ligne.Substring(29, 23)
                            editeur = ligne.Substring(52, 26)
                            annee = ligne.Substring(79, 5)
                            ' Cassette entries have no value for column 4.
                            nbdisques = Nothing

                        End If
                    End If
                    tableau(i, 0) = nomfichier
                    tableau(i, 1) = nomdujeu
                    tableau(i, 2) = editeur
                    tableau(i, 3) = annee
                    tableau(i, 4) = nbdisques
                    ListBox1.Items.Add(nomdujeu)
                    i = i + 1
                End If

            Loop Until ligne = ""

        Catch ex As Exception
            MsgBox("Une erreur est survenue au cours de l'accès en lecture du fichier de configuration du logiciel." & vbNewLine & vbNewLine & "Veuillez vérifier l'emplacement : " & fichier, MsgBoxStyle.Critical, "Errueur lors e l'ouverture du fichier conf...")

            ' traiter l'erreur

        Finally
            ' This runs even after an error, so nbposte matches the rows actually added, or -1 for
            ' none. Older rows past it are left in tableau but are not searched.
            nbposte = i - 1
            If fileReader IsNot Nothing Then fileReader.Close()
        End Try


    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Passes the current index path and the file name field of the displayed entry.
        sauvegarder_jeu(fichier, TextBox5.Text)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()

    End Sub
End Class
