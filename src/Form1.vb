' Builds an output file of snippets cut around every occurrence of a search term, taken from
' either a chosen .txt file or pasted text, and can display that file or a readme. Form1_Load must
' run first: it sets app_data_path and makes sure the output file exists. Only after that can
' Command1 overwrite the file and Button2 read it back. The shared values indata and pastedtxt
' pick the source, and Command1 refuses to run unless exactly one of them is non-empty. Command1
' works in one of two modes: a fixed count of characters around each hit, or the whole
' delimiter-bounded word containing it.
Imports System.IO
Public Class Form1
    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1.Click
        Dim strParser, str1 As String, lngParserLn As Long, new_line As String

        Dim lngX As Integer
        Dim MstrData As String
        Dim file_outdata As Integer
        Dim intFile2 As Integer
        Dim before, after As Integer
        Dim left_pad As String
        Dim right_pad As String
        Dim found1 As Boolean
        Dim left_count, right_count As Long

        ' Exactly one source and a search term must be set; otherwise nothing is written.
        If indata = "" And pastedtxt = "" Then
            Exit Sub
        End If

        If indata <> "" And pastedtxt <> "" Then
            Exit Sub
        End If

        If Trim(txtparser.Text) = "" Then
            Exit Sub
        End If

        Label6.Text = "Please wait...."
        Label6.Refresh()

        If pastedtxt = "" Then
            intFile2 = FreeFile()
            FileOpen(intFile2, indata, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            MstrData = ""

            Do While Not EOF(intFile2)
                str1 = LineInput(intFile2)
                ' Lines are trimmed and joined with a space, so the words of one line stay apart
                ' from those of the next. Line-break delimiters therefore only occur in pasted text.
                MstrData = MstrData & Trim(str1) & " "
            Loop
            FileClose({intFile2})
        End If
        If indata = "" Then
            MstrData = pastedtxt
        End If

        ' Tabs become spaces here, so tab (9) in the delimiter list below never matches.
        MstrData = Replace(MstrData, vbTab, " ")
        file_outdata = FreeFile()

        ' Output mode truncates the file, so each run replaces the previous results rather than
        ' adding to them.
        FileOpen(file_outdata, app_data_path, OpenMode.Output, OpenAccess.Write, OpenShare.Shared)
        Try

            strParser = Trim(txtparser.Text)
            lngParserLn = Len(strParser)

            If optbeforeafter.Checked = True Then
                ' Val reads an empty or non-numeric box as 0.
                before = Val(txtbefore.Text)
                after = Val(txtafter.Text)
                ' LSet gives "*" followed by spaces, before characters long; the padding keeps
                ' lngX - before at 1 or more for hits near the start. Example: before=3, after=2,
                ' "cat" in "a cat sat" gives "*  a cat sat* ", hit at 6, and Mid(…, 3, 8) yields "
                ' a cat s".
                left_pad = LSet("*", before)
                right_pad = LSet("*", after)

                MstrData = left_pad & MstrData & right_pad
                lngX = InStr(MstrData, strParser)

                Do While lngX > 0
                    new_line = Mid(MstrData, lngX - before, before + lngParserLn + after)
                    PrintLine(file_outdata, new_line)
                    ' Searching again from lngX + 1 also reports overlapping hits, e.g. "aa" twice in
                    ' "aaa".
                    lngX = InStr(lngX + 1, MstrData, strParser)
                Loop

            End If


            If optword.Checked = True Then
                found1 = False
                left_count = 0
                right_count = 0

                'when strParser is found, search one character at a time to the left and to the right for a delimiter
                left_pad = LSet("*", 40)
                right_pad = RSet("*", 60)


                MstrData = left_pad & MstrData & right_pad

                    lngX = InStr(MstrData, strParser)

                    Do While lngX > 0

                        ' If no delimiter lies within 40 characters, left_count stops at 40 and
                        ' the snippet is simply cut there; the right scan likewise stops at 60.
                        Do While found1 = False And left_count < 40
                            left_count = left_count + 1

                            Select Case Asc(Mid(MstrData, lngX - left_count, 1))
                                Case 8, 9, 10, 13, 32, 33, 34, 35, 40, 41, 44, 58, 59, 60, 62, 91, 93, 123, 125
                                    'bs tab lf carriage space ! " # ( ) , : ; < > [ ] { }
                                    found1 = True
                            End Select
                        Loop

                        ' Must be reset, or the right scan would be skipped because the left scan
                        ' left it True.
                        found1 = False

                        Do While found1 = False And right_count < 60
                            right_count = right_count + 1

                            ' The scan starts at the match's second character, so a search term
                            ' that itself contains a delimiter ends the snippet at that delimiter.
                            Select Case Asc(Mid(MstrData, lngX + right_count, 1))

                                Case 8, 9, 10, 13, 32, 33, 34, 35, 40, 41, 44, 58, 59, 60, 62, 91, 93, 123, 125
                                    'bs tab lf carriage space ! " # ( ) , : ; < > [ ] { }

                                    found1 = True
                            End Select
                        Loop
                        found1 = False
                        ' Starts one past the left delimiter and stops one before the right one.
                        ' Example: "at" inside "the cat sat" gives left_count=2, right_count=2, so
                        ' Mid(…, lngX-1, 3) = "cat".
                        new_line = Mid(MstrData, lngX - left_count + 1, left_count + right_count - 1)
                        PrintLine(file_outdata, new_line)
                        lngX = InStr(lngX + 1, MstrData, strParser)
                        ' Counters restart at zero for every hit; otherwise the next hit's scan
                        ' limits would already be partly used.
                        left_count = 0
                        right_count = 0
                    Loop

            End If

        Finally
            FileClose({file_outdata})
        End Try

        Label6.Text = "Finished - \Outdata872.dat "
        Label6.Refresh()
    End Sub


    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        optword.Checked = True
        indata = ""
        frmpastein.TextBox1.Text = ""
        pastedtxt = ""

        If Not My.Computer.FileSystem.DirectoryExists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\Telvonor") Then
            MkDir(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\Telvonor")
        End If
        app_data_path = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\Telvonor\Outdata872.dat"

        Dim file_outdata As Integer = FreeFile()
        ' Append mode creates the file if it is missing without clearing earlier results, so
        ' Button2 can open it before any search has run.
        FileOpen(file_outdata, app_data_path, OpenMode.Append, OpenAccess.Write, OpenShare.Shared)
        FileClose({file_outdata})
    End Sub

    Private Sub optbeforeafter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optbeforeafter.CheckedChanged
        ' The before/after count boxes are only usable in that mode.
        If optbeforeafter.Checked = True Then
            Frame2.Enabled = True
            Label4.Enabled = True
            Label5.Enabled = True
            txtbefore.Enabled = True
            txtafter.Enabled = True
        Else
            Frame2.Enabled = False
            Label4.Enabled = False
            Label5.Enabled = False
            txtbefore.Enabled = False
            txtafter.Enabled = False

        End If
    End Sub

    Private Sub ReadmeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadmeToolStripMenuItem.Click
        Dim new_data As String
        readmescr.Visible = True
        Dim alldata As String
        Dim intFile2 As Integer

        intFile2 = FreeFile()
        ' The readme is read from the current working directory, not the program's data folder.
        FileOpen(intFile2, System.Environment.CurrentDirectory & "\Readme.txt", OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

        alldata = ""

        Do While Not EOF(intFile2)
            new_data = LineInput(intFile2)
            ' LineInput drops line endings, so vbCrLf is added back to show the original lines in
            ' the text box.
            alldata = alldata & new_data & vbCrLf
        Loop
        readmescr.TextBox1.Text = alldata

        readmescr.Show()
        FileClose({intFile2})

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ofdialog.ShowDialog()
    End Sub

    Private Sub ofdialog_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ofdialog.FileOk

        ' EndsWith here is case-sensitive, so a name ending in ".TXT" is rejected; a rejected pick
        ' leaves indata as it was.
        If ofdialog.FileName.EndsWith("txt") Then
            indata = ofdialog.FileName
        End If
        If Not ofdialog.FileName.EndsWith("txt") Then
            MsgBox("YOU DID NOT SELECT A TEXT(txt) FILE!", , "WRONG FILE TYPE")
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim new_data, alldata As String

        Dim intFile2 As Integer
        readmescr2.Visible = True


        intFile2 = FreeFile()
        FileOpen(intFile2, app_data_path, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

        alldata = ""

        Do While Not EOF(intFile2)
            new_data = LineInput(intFile2)
            alldata = alldata & new_data & vbCrLf
        Loop
        readmescr2.TextBox1.Text = alldata

        readmescr2.Show()
        FileClose({intFile2})
    End Sub



    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        frmpastein.Show()
    End Sub
End Class
