Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Each job through Form1 and the windows it opens, as the program joins them. Run under a display
''' (xvfb-run) with MONO_IOMAP=all, as the README says.
''' </summary>
Public Class JobsTests

    ''' <summary>
    ''' The program's shared default form instances, so tests can reach the same paste and text
    ''' windows that Form1's buttons open.
    ''' </summary>
    Private Shared ReadOnly Forms As Global.Extracto.My.MyProject.MyForms = Global.Extracto.My.MyProject.Forms

    ''' <summary>
    ''' Show raises Form1's Load event, so the startup state the first test checks is in place
    ''' before any test drives the form.
    ''' </summary>
    Private Shared Function Start() As Form1
        Dim f As New Form1
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' The text and term travel through shared Module1 state and Form1's controls, and the result
    ''' is read back from the output file. If a run writes nothing, the previous file contents come
    ''' back, which the last test relies on.
    ''' </summary>
    Private Shared Function Run(ByVal f As Form1, ByVal pasted As String, ByVal term As String) As String()
        Module1.pastedtxt = pasted
        f.txtparser.Text = term
        f.Command1.PerformClick()
        Return File.ReadAllLines(Module1.app_data_path)
    End Function

    <Fact>
    Public Sub Start_SelectsWordEmailAndCreatesOutdata()
        ' Removing this folder first lets the assertions see the state a fresh start produces.
        Dim folder As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Telvonor"
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        Using f As Form1 = Start()
            Assert.True(f.optword.Checked)
            Assert.Empty(File.ReadAllText(Module1.app_data_path))
        End Using
    End Sub

    <Fact>
    Public Sub ChooseDataIn_ReadsTheTxtFileWithItsLinesTrimmedAndKeptApart()
        Dim path As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "extracto-in.txt")
        File.WriteAllText(path, "  mail ann@x.org  " & vbLf & "bob@y.com" & vbLf)
        Using f As Form1 = Start()
            f.ofdialog.FileName = path
            ' OnFileOk is protected, so it is called by reflection. This raises FileOk as though
            ' the user confirmed the dialog, and no modal window is shown.
            GetType(FileDialog).GetMethod("OnFileOk", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.ofdialog, {New CancelEventArgs})
            ' Handing back the current pastedtxt leaves it as the file load set it. Both addresses
            ' come out without the padding or "mail", with one per line.
            Assert.Equal({"ann@x.org", "bob@y.com"}, Run(f, Module1.pastedtxt, "@"))
        End Using
        File.Delete(path)
    End Sub

    <Fact>
    Public Sub PasteDataIn_OkHandsTheTextOn()
        Using f As Form1 = Start()
            f.Button3.PerformClick()
            Assert.True(Forms.frmpastein.Visible)
            Forms.frmpastein.TextBox1.Text = "x ab@c y"
            Forms.frmpastein.Button1.PerformClick()
            Assert.Equal("x ab@c y", Module1.pastedtxt)
            Assert.Equal({"ab@c"}, Run(f, Module1.pastedtxt, "@"))
        End Using
    End Sub

    <Fact>
    Public Sub WordEmail_WritesTheWholeWordAroundEachHit()
        Using f As Form1 = Start()
            ' Commas, brackets, angle brackets, tabs and line breaks each end a word, so only the
            ' address around each "@" is written.
            Dim text As String = "To: ann@x.org,(bob@y.com);" & vbTab & "<cy@z.net>" & vbCrLf & "dee@w.io"
            Assert.Equal({"ann@x.org", "bob@y.com", "cy@z.net", "dee@w.io"}, Run(f, text, "@"))
        End Using
    End Sub

    <Fact>
    Public Sub BeforeAfter_WritesTheGivenCharactersAroundEachHitOverlappingOnesToo()
        Using f As Form1 = Start()
            f.optbeforeafter.Checked = True
            f.txtbefore.Text = "2"
            f.txtafter.Text = "1"
            ' "XY" is found at index 3 and index 8. With two characters before and one after, this
            ' gives "bc"+"XY"+"d" and "ef"+"XY"+"g".
            Assert.Equal({"bcXYd", "efXYg"}, Run(f, "abcXYdefXYg", "XY"))
            f.txtbefore.Text = "0"
            f.txtafter.Text = "0"
            ' "aa" matches at index 0 and again at index 1, so the overlapping second hit is also
            ' written.
            Assert.Equal({"aa", "aa"}, Run(f, "aaa", "aa"))
            f.txtbefore.Text = ""
            f.txtafter.Text = ""
            ' Empty boxes act like zero, leaving only the term itself.
            Assert.Equal({"XY"}, Run(f, "aXYb", "XY"))
        End Using
    End Sub

    <Fact>
    Public Sub DataOut_ShowsTheLinesOfOutdata()
        Using f As Form1 = Start()
            File.WriteAllLines(Module1.app_data_path, {"one", "two"})
            f.Button2.PerformClick()
            ' Each line, the last included, is followed by CrLf in the text box.
            Assert.Equal("one" & vbCrLf & "two" & vbCrLf, Forms.readmescr2.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HelpReadme_ShowsReadmeTxt()
        Using f As Form1 = Start()
            ' Both the program and the test open Readme.txt by relative path, so the current
            ' directory is set to the test binaries' folder.
            Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
            f.ReadmeToolStripMenuItem.PerformClick()
            Dim lines As String() = File.ReadAllLines("Readme.txt")
            Assert.Equal(String.Join(vbCrLf, lines) & vbCrLf, Forms.readmescr.TextBox1.Text)
            Assert.StartsWith("EXTRACTO", Forms.readmescr.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub BeforeAfterOption_EnablesItsFrameAndWordEmailDisablesIt()
        Using f As Form1 = Start()
            f.optbeforeafter.Checked = True
            Assert.True(f.Frame2.Enabled And f.txtbefore.Enabled And f.txtafter.Enabled And f.Label4.Enabled And f.Label5.Enabled)
            f.optword.Checked = True
            Assert.False(f.Frame2.Enabled Or f.txtbefore.Enabled Or f.txtafter.Enabled Or f.Label4.Enabled Or f.Label5.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub DoItNow_WithNoSourceOrBothOrNoTermWritesNothing()
        Using f As Form1 = Start()
            ' Seeding "old" shows that each failed run below leaves the output untouched.
            File.WriteAllText(Module1.app_data_path, "old")
            Assert.Equal({"old"}, Run(f, "", "@"))
            Assert.Equal({"old"}, Run(f, "a@b", ""))
            ' With indata set as well as pasted text, two sources are given at once.
            Module1.indata = Module1.app_data_path
            Assert.Equal({"old"}, Run(f, "a@b", "@"))
        End Using
    End Sub
End Class
