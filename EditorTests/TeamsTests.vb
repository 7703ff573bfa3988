Imports PESLib.Player
Imports WindowsApplication18

''' <summary>Teams, leagues, stadiums, chants and radar colours.</summary>
Public Class TeamsTests

    ''' <summary>
    ''' Text of one item of a named list box. An index past the end throws from ListBox.Items.
    ''' </summary>
    Private Shared Function ListText(ByVal editor As Form1, ByVal list As String, ByVal index As Integer) As String
        Return Part(Of ListBox)(editor, list).Items(index).ToString()
    End Function

    ''' <summary>
    ''' The team rename is saved twice, once in the English block and once in the German block. A
    ''' second editor then reads both back from the file on disk.
    ''' </summary>
    <Fact>
    Public Sub ARenamedTeamIsSavedInItsLanguageBlockWithShortNameAndID()
        Ui.Run(Sub()
                   Dim editFile = WriteEditFile(TempFolder())
                   Using editor = StartEditor()
                       ' With no edit file open a language box does not stay checked, so opening loads its teams.
                       Part(Of CheckBox)(editor, "checkBoxSelectEnglish").Checked = True
                       Assert.False(Part(Of CheckBox)(editor, "checkBoxSelectEnglish").Checked)
                       ' This box, not a selection box, decides the language the open loads:
                       ' English here, so index 2 is "English Team 2".
                       Part(Of CheckBox)(editor, "CheckBoxEng").Checked = True
                       OpenEditFile(editor, editFile)
                       ShowTab(editor, "TabPage2")
                       Part(Of ListBox)(editor, "listBoxTeamList").SelectedIndex = 2
                       Assert.Equal("English Team 2", Part(Of TextBox)(editor, "textBoxTeamsRename").Text)
                       Assert.Equal("S2", Part(Of TextBox)(editor, "textBoxTeamsShortRename").Text)
                       ' Team IDs follow the slot number, 500 plus the index, so slot 2 shows 502.
                       Assert.Equal("502", Part(Of TextBox)(editor, "textBoxTeamID").Text)
                       Assert.Equal("3", Part(Of TextBox)(editor, "TextBoxHomeStadium").Text)
                       Part(Of TextBox)(editor, "textBoxTeamsRename").Text = "Renamed FC"
                       Part(Of TextBox)(editor, "textBoxTeamsShortRename").Text = "RFC"
                       Part(Of TextBox)(editor, "textBoxTeamID").Text = "777"
                       ' No paths are queued, so the answers only confirm the message boxes the
                       ' save shows, with OK or Yes.
                       Using New DialogAnswers()
                           Click(editor, "ButtonSaveTeamOF")
                       End Using

                       ' After Refresh Teams the index names the league block: 2 * 341 + 3 is German team 3.
                       Click(editor, "ButtonRefreshTeams")
                       Part(Of ListBox)(editor, "listBoxTeamList").SelectedIndex = 2 * 341 + 3
                       ' The short name follows the team within its block: slot 685 (2 * 341 + 3)
                       ' shows "S3", as English slot 3 would.
                       Assert.Equal("S3", Part(Of TextBox)(editor, "textBoxTeamsShortRename").Text)
                       Part(Of TextBox)(editor, "textBoxTeamsRename").Text = "Neuer Verein"
                       Using New DialogAnswers()
                           Click(editor, "ButtonSaveTeamOF")
                       End Using
                   End Using
                   ' A fresh editor has none of the first one's lists, so whatever it shows was
                   ' read back from the saved file.
                   Using editor = StartEditor()
                       Part(Of CheckBox)(editor, "CheckBoxEng").Checked = True
                       OpenEditFile(editor, editFile)
                       Assert.Equal("Renamed FC", ListText(editor, "listBoxTeamList", 2))
                       ' The neighbouring slot keeps its name, so the save wrote only its own
                       ' slot.
                       Assert.Equal("English Team 3", ListText(editor, "listBoxTeamList", 3))
                       Assert.Equal("RFC", ListText(editor, "listBoxTeamsShort", 2))
                       Assert.Equal("777", ListText(editor, "listBoxTeamID", 2))
                       Assert.Equal("3", ListText(editor, "listBoxHomeStadium", 2))
                       ' Switching to the German block shows the second rename at its slot 3.
                       ' German slot 2 keeps its name, so the English rename did not reach this
                       ' block.
                       Part(Of CheckBox)(editor, "checkBoxSelectGerman").Checked = True
                       Assert.Equal("Neuer Verein", ListText(editor, "listBoxTeamList", 3))
                       Assert.Equal("German Team 2", ListText(editor, "listBoxTeamList", 2))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ALeaguePickedInEitherListAndRenamedIsSavedInItsPlaceAfterASecondOpen()
        Ui.Run(Sub()
                   Dim editFile = WriteEditFile(TempFolder())
                   Using editor = StartEditor()
                       OpenEditFile(editor, editFile)
                       ' Opening twice before the edit is on purpose: the save must still land in
                       ' place when the lists were filled by two opens.
                       OpenEditFile(editor, editFile)
                       ShowTab(editor, "TabPage3")
                       Part(Of ListBox)(editor, "listboxLeague1").SelectedIndex = 3
                       Assert.Equal("League 3", Part(Of TextBox)(editor, "textBoxLeagues").Text)
                       Part(Of TextBox)(editor, "textBoxLeagues").Text = "Premier League"
                       Using New DialogAnswers()
                           Click(editor, "buttonSaveLeagues")
                       End Using
                   End Using
                   Using editor = StartEditor()
                       OpenEditFile(editor, editFile)
                       Assert.Equal("Premier League", ListText(editor, "listBoxLeagues", 3))
                       Assert.Equal("League 4", ListText(editor, "listBoxLeagues", 4))
                   End Using
                   ' The 18 bytes at 3235544 + 35 * 153 = 3240899 must still read as empty text.
                   ' TextAt cuts at the first NUL byte.
                   Assert.Equal("", TextAt(File.ReadAllBytes(editFile), 3235544 + 35 * 153, 18))
               End Sub)
    End Sub

    <Fact>
    Public Sub ARenamedStadiumIsSavedIntoTheExeAndTheHomeStadiumPickersFillTheBox()
        Ui.Run(Sub()
                   Dim folder = TempFolder()
                   Dim exePath = WriteExe(folder)
                   ' Round 1 renames stadium 5 and saves it into the exe file. Round 2 starts a
                   ' new editor on the same exe file, checks that the name was read back, and
                   ' leaves the loop.
                   For round = 1 To 2
                       Using editor = StartEditor()
                           OpenEditFile(editor, WriteEditFile(folder))
                           Using New DialogAnswers(exePath)
                               Part(Of ToolStripMenuItem)(editor, "OpenToolStripMenuItem1").PerformClick()
                           End Using
                           Dim stadiums = Part(Of ListBox)(editor, "listBoxStadium")
                           ' Loading the exe fills both the stadium list and the home stadium
                           ' picker with the same 40 names.
                           Assert.Equal(40, stadiums.Items.Count)
                           Assert.Equal(40, Part(Of ComboBox)(editor, "comboBoxHomeStadium").Items.Count)
                           If round = 2 Then
                               Assert.Equal("Arena Nord", stadiums.Items(5).ToString())
                               Assert.Equal("Stadium 6", stadiums.Items(6).ToString())
                               Exit For
                           End If
                           ShowTab(editor, "TabPage3")
                           Dim nameBox = Part(Of TextBox)(editor, "textBoxStadium")
                           ' The name box stays disabled until the stadium box is checked, so a
                           ' rename needs that step first.
                           Assert.False(nameBox.Enabled)
                           Part(Of CheckBox)(editor, "checkBoxStadium").Checked = True
                           Assert.True(nameBox.Enabled)
                           stadiums.SelectedIndex = 5
                           Assert.Equal("Stadium 5", nameBox.Text)
                           nameBox.Text = "Arena Nord"
                           Using New DialogAnswers()
                               Click(editor, "ButtonStadium")
                           End Using

                           ' The two pickers fill the box differently: the list writes its item's
                           ' text, "3" at index 2, while the combo box writes its index, "7" at
                           ' index 7.
                           Part(Of ListBox)(editor, "listBoxHomeStadium").SelectedIndex = 2
                           Assert.Equal("3", Part(Of TextBox)(editor, "TextBoxHomeStadium").Text)
                           Part(Of ComboBox)(editor, "comboBoxHomeStadium").SelectedIndex = 7
                           Assert.Equal("7", Part(Of TextBox)(editor, "TextBoxHomeStadium").Text)
                       End Using
                   Next
               End Sub)
    End Sub

    ''' <summary>
    ''' The chant value is changed with Button1 and Button4 on two teams, saved, and read back by a
    ''' new editor.
    ''' </summary>
    <Fact>
    Public Sub AChantChangedWithTheTwoButtonsIsSavedWithinZeroTo255()
        Ui.Run(Sub()
                   Dim editFile = WriteEditFile(TempFolder())
                   Using editor = StartEditor()
                       Part(Of CheckBox)(editor, "CheckBoxEng").Checked = True
                       OpenEditFile(editor, editFile)
                       ShowTab(editor, "TabPage4")
                       Part(Of ListBox)(editor, "listBoxTeamList").SelectedIndex = 1
                       ' Two presses of Button1 and one of Button4 leave team 1 at 12.
                       Click(editor, "Button1")
                       Click(editor, "Button1")
                       Click(editor, "Button4")
                       Assert.Equal("12", ListText(editor, "ListBoxLoadChants", 1))
                       Part(Of ListBox)(editor, "listBoxTeamList").SelectedIndex = 6
                       ' On team 6 one Button4 press leaves 0, the low end of the 0 to 255 range
                       ' in the test's name.
                       Click(editor, "Button4")
                       Assert.Equal("0", ListText(editor, "ListBoxLoadChants", 6))
                       Using New DialogAnswers()
                           Click(editor, "ButtonRelinkSound")
                       End Using
                   End Using
                   Using editor = StartEditor()
                       OpenEditFile(editor, editFile)
                       Assert.Equal("12", ListText(editor, "ListBoxLoadChants", 1))
                       ' Team 0 was never selected, so its chant stays at 10.
                       Assert.Equal("10", ListText(editor, "ListBoxLoadChants", 0))
                   End Using
               End Sub)
    End Sub

    ''' <summary>The code Button7 builds: three 5-bit fields of value / 8.2258 rounded, lowest first, and the top bit.</summary>
    Private Shared Function RadarCode(ByVal first As Integer, ByVal second As Integer, ByVal third As Integer) As Integer
        ' The divisor is 255 / 31, so 255 scales to 31, the largest 5-bit value. Because << binds
        ' tighter than Or, the fields need no brackets. For (100, 200, 50): 12, 24 and 6, so 12 +
        ' 768 + 6144 + 32768 = 39692.
        Dim scale = Function(v As Integer) CInt(Math.Round(v / 8.225806451612904, MidpointRounding.AwayFromZero))
        Return scale(first) Or scale(second) << 5 Or scale(third) << 10 Or 1 << 15
    End Function

    <Fact>
    Public Sub RadarColoursTypedInTheColourFormAreWrittenAsTwoCodes()
        Ui.Run(Sub()
                   Dim radar = Path.Combine(TempFolder(), "radar.bin")
                   ' The upper bound is 1861514 + 5 * 388 + 1, so the zero file is just long
                   ' enough for a two-byte value at 1861514 + 5 * 388.
                   File.WriteAllBytes(radar, New Byte(1861514 + 5 * 388 + 1) {})
                   Using editor = StartEditor()
                       OpenEditFile(editor, WriteEditFile(TempFolder()))
                       ShowTab(editor, "TabPage2")
                       Click(editor, "ButtonChangeColor")
                       ' Single also checks that the button opened exactly one colour form.
                       Dim colours = Application.OpenForms.OfType(Of FormColor)().Single()
                       Dim typed = {100, 200, 50, 255, 0, 137}
                       For i = 0 To 5
                           ' The index maps the typed values to the boxes: i = 0, 1, 2 go to
                           ' NumericUpDown7, 6, 5, and i = 3, 4, 5 go to NumericUpDown10, 9, 8.
                           Part(Of NumericUpDown)(colours, "NumericUpDown" & (7 - i + If(i > 2, 6, 0))).Value = typed(i)
                       Next
                       Using New DialogAnswers(radar)
                           ' Button5 takes the radar file's path from the file dialog and shows it
                           ' in FilePathTextBox.
                           Click(editor, "Button5")
                       End Using
                       Assert.Equal(radar, Part(Of TextBox)(editor, "FilePathTextBox").Text)
                       ' No language is loaded yet, so no team is selected and nothing is written.
                       Click(editor, "ButtonSaveRadarDB")
                       Assert.True(File.ReadAllBytes(radar).All(Function(b) b = 0))
                       Part(Of CheckBox)(editor, "checkBoxSelectEnglish").Checked = True
                       Part(Of ListBox)(editor, "listBoxTeamList").SelectedIndex = 3
                       Click(editor, "ButtonSaveRadarDB")
                       ' Saving clears TextBox13 of the colour form.
                       Assert.Equal("", Part(Of TextBox)(colours, "TextBox13").Text)

                       Dim data = File.ReadAllBytes(radar)
                       Assert.Equal(RadarCode(100, 200, 50), CInt(BitConverter.ToUInt16(data, 1861514 + 3 * 388)))
                       ' The second code sits 192 bytes before the first. Its lowest field comes
                       ' from NumericUpDown8: 137, 0, 255 scale to 17, 0 and 31, giving 17 + 31744
                       ' + 32768 = 64529.
                       Assert.Equal(RadarCode(137, 0, 255), CInt(BitConverter.ToUInt16(data, 1861322 + 3 * 388)))

                       Part(Of ListBox)(editor, "listBoxTeamList").SelectedIndex = 4
                       ' Button7 writes the first code for the newly selected team 4 from the
                       ' values still in the colour form. Only that code is checked.
                       Click(editor, "Button7")
                       data = File.ReadAllBytes(radar)
                       Assert.Equal(RadarCode(100, 200, 50), CInt(BitConverter.ToUInt16(data, 1861514 + 4 * 388)))
                   End Using
               End Sub)
    End Sub

End Class
