Imports System.ComponentModel
Imports WindowsApplication18

''' <summary>Relinking a team's strings, kits and home stadium in the packed database files.</summary>
Public Class RelinkTests

    ''' <summary>Opens an edit file, loads one language's teams and selects team 1 (player 1's strings).</summary>
    Private Shared Function EditorWithTeam(ByVal folder As String, ByVal languageBox As String) As Form1
        ' The editor is returned undisposed; each caller wraps it in Using.
        Dim editor = StartEditor()
        OpenEditFile(editor, WriteEditFile(folder))
        ShowTab(editor, "TabPage2")
        ' Checking a language box loads that language's team names into listBoxTeamList.
        Part(Of CheckBox)(editor, languageBox).Checked = True
        Part(Of ListBox)(editor, "listBoxTeamList").SelectedIndex = 1
        ' Stadium 7 is the value AssertRelinked expects at the team's stadium byte.
        Part(Of TextBox)(editor, "TextBoxHomeStadium").Text = "7"
        Return editor
    End Function

    ''' <summary>
    ''' The strings of player 1 ("Anton Berg", shirt "ANTON BERG") where the relink blocks write
    ''' them for team 1 and the language's name base, and the stadium byte, all in the unpacked data.
    ''' </summary>
    Private Shared Sub AssertRelinked(ByVal packed As String, ByVal nameBase As Integer)
        Dim data = ReadPacked(packed)
        ' The relinked team is team 1, so each slot is at its team-0 offset + 1140. 1214 and 1196
        ' are the edit file's stadium byte 2775950 and short name 2775932, each minus 2774736.
        Assert.Equal(7, CInt(data(1214 + 1140)))
        ' Player 1's name and shirt land 148 bytes after 401132 and 401202, and the shirt is cut
        ' to 8 bytes.
        Assert.Equal("Anton Berg", TextAt(data, 401132 + 148, 18))
        Assert.Equal("ANTON BE", TextAt(data, 401202 + 148, 8))
        ' The language's name slot gets the player's name. nameBase is that language's
        ' LanguageBases entry minus 2774736.
        Assert.Equal("Anton Berg", TextAt(data, nameBase + 1140, 18))
        Assert.Equal("ANTON BE", TextAt(data, 1196 + 1140, 18))
        ' The short-name slot holds the eight-byte shirt with a zero right after it.
        Assert.Equal(0, CInt(data(1196 + 1140 + 8)))
    End Sub

    <Fact>
    Public Sub RelinkingToUnnamed11WritesTheTeamAndItsStadiumAndCancelChangesNothing()
        Ui.Run(Sub()
                   Dim folder = TempFolder()
                   ' The unpacked data is 403000 zero bytes.
                   Dim packed = WritePacked(folder, "unnamed_11.bin", New Byte(402999) {})
                   Dim before = File.ReadAllBytes(packed)
                   Using editor = EditorWithTeam(folder, "checkBoxSelectEnglish")
                       ' A "Cancel" answer must leave the file unchanged and the stadium box
                       ' filled. It must also leave no unnamed* file in the Temp folder under the
                       ' program's folder.
                       Using New DialogAnswers("Cancel")
                           Click(editor, "ButtonSaveTeamDB")
                       End Using
                       Assert.Equal(before, File.ReadAllBytes(packed))
                       Assert.Equal("7", Part(Of TextBox)(editor, "TextBoxHomeStadium").Text)
                       Assert.Empty(Directory.GetFiles(Path.Combine(Application.StartupPath, "Temp"), "unnamed*"))

                       ' With no team selected, or no stadium number, the chosen file stays as it was.
                       Part(Of ListBox)(editor, "listBoxTeamList").SelectedIndex = -1
                       Using New DialogAnswers(packed)
                           Click(editor, "ButtonSaveTeamDB")
                       End Using
                       Part(Of ListBox)(editor, "listBoxTeamList").SelectedIndex = 1
                       Part(Of TextBox)(editor, "TextBoxHomeStadium").Text = ""
                       Using New DialogAnswers(packed)
                           ' An empty stadium box cannot be converted to a number, so the save
                           ' throws before the file changes.
                           Assert.Throws(Of InvalidCastException)(Sub() Click(editor, "ButtonSaveTeamDB"))
                       End Using
                       Assert.Equal(before, File.ReadAllBytes(packed))

                       Part(Of TextBox)(editor, "TextBoxHomeStadium").Text = "7"
                       ' The successful run shows exactly this one caption.
                       Using answers As New DialogAnswers(packed)
                           Click(editor, "ButtonSaveTeamDB")
                           Assert.Equal({"Done...: Team´s relinked !!"}, answers.Captions)
                       End Using
                       Assert.Equal(packed, Part(Of TextBox)(editor, "TextBoxTeamPath").Text)
                       ' On success the path box shows the chosen file and the stadium box is
                       ' cleared.
                       Assert.Equal("", Part(Of TextBox)(editor, "TextBoxHomeStadium").Text)
                   End Using
                   ' For English, 2774812 − 2774736 = 76.
                   AssertRelinked(packed, 76)
                   ' The Temp folder also holds no unnamed* file after the successful run.
                   Assert.Empty(Directory.GetFiles(Path.Combine(Application.StartupPath, "Temp"), "unnamed*"))
               End Sub)
    End Sub

    <Fact>
    Public Sub RelinkingToUnnamed1973FromTheBannerTabWritesTheTeam()
        Ui.Run(Sub()
                   Dim folder = TempFolder()
                   Dim packed = WritePacked(folder, "unnamed_1973.bin", New Byte(402999) {})
                   Using editor = EditorWithTeam(folder, "checkBoxSelectGerman")
                       ShowTab(editor, "TabPage11")
                       Using New DialogAnswers(packed)
                           ' The banner tab has its own relink button, which records the path in
                           ' ChantsPathTextBox.
                           Click(editor, "ButtonSaveBanner_1973")
                       End Using
                       Assert.Equal(packed, Part(Of TextBox)(editor, "ChantsPathTextBox").Text)
                   End Using
                   ' For German, 2774952 − 2774736 = 216.
                   AssertRelinked(packed, 216)
               End Sub)
    End Sub

    <Fact>
    Public Sub RelinkingKitsToUnnamed1975WritesTheTeam()
        Ui.Run(Sub()
                   Dim folder = TempFolder()
                   Dim packed = WritePacked(folder, "unnamed_1975.bin", New Byte(402999) {})
                   Using editor = EditorWithTeam(folder, "checkBoxSelectItaly")
                       ShowTab(editor, "TabPage6")
                       Using New DialogAnswers(packed)
                           ' This button only picks the file; ButtonRelinkKits1, given no answers,
                           ' then writes to it.
                           Click(editor, "ButtonRelinkKitsdt0f1")
                       End Using
                       Assert.Equal(packed, Part(Of TextBox)(editor, "KitsPathTextBox").Text)
                       Using answers As New DialogAnswers()
                           Click(editor, "ButtonRelinkKits1")
                           Assert.Equal({"Done...: Kit´s relinked !!"}, answers.Captions)
                       End Using
                   End Using
                   ' For Italian, 2775022 − 2774736 = 286.
                   AssertRelinked(packed, 286)
               End Sub)
    End Sub

    <Fact>
    Public Sub ZLiBRegRunsTheRegBatchFileNextToTheProgram()
        Ui.Run(Sub()
                   Dim batch = Path.Combine(Application.StartupPath, "reg", "reg.bat")
                   ' The batch file sits in a reg folder under the program's folder and sets PATH
                   ' with setx.
                   Assert.Contains("setx PATH", File.ReadAllText(batch))
                   Using editor = StartEditor()
                       ' Mono runs only a file with its run bit: reaching reg.bat, it is refused
                       ' access, where a missing file would not be found.
                       Dim refused = Assert.Throws(Of Win32Exception)(
                           Sub() Part(Of ToolStripMenuItem)(editor, "ZLiBRegToolStripMenuItem").PerformClick())
                       Assert.Equal(5, refused.NativeErrorCode)
                   End Using
               End Sub)
    End Sub

End Class
