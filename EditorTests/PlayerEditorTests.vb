Imports System.Drawing
Imports WindowsApplication18

''' <summary>The player editor: selecting, editing and saving players.</summary>
Public Class PlayerEditorTests

    <Fact>
    Public Sub EachPlayerPickerSelectsThePlayerInTheList()
        Ui.Run(Sub()
                   Using editor = StartEditor()
                       OpenEditFile(editor, WriteEditFile(TempFolder()))
                       Dim players = Part(Of ListBox)(editor, "listBoxPlayerList")

                       ' Picking index 4 in the combo selects player 4 in the main list and loads
                       ' its fields.
                       Part(Of ComboBox)(editor, "comboBoxPlayers").SelectedIndex = 4
                       Assert.Equal(4, players.SelectedIndex)
                       Assert.Equal("Bruno Costa", Part(Of TextBox)(editor, "textBoxPlayerName").Text)
                       ' These are WriteEditFile's values for player 4: weight 70 + 4, defence 50
                       ' + 4, age byte 14 shown as 29, and ID 1000 + 4. Registered 11 and Injury 2
                       ' show as combo indices.
                       Assert.Equal("74", Part(Of TextBox)(editor, "textBoxWeight").Text)
                       Assert.Equal("54", Part(Of TextBox)(editor, "textBoxDefence").Text)
                       Assert.Equal(11, Part(Of ComboBox)(editor, "comboBoxRegPosition").SelectedIndex)
                       Assert.Equal(2, Part(Of ComboBox)(editor, "comboBoxInjuryTolerancy").SelectedIndex)
                       Assert.Equal("29", Part(Of TextBox)(editor, "textBoxAge").Text)
                       Assert.Equal("1004", Part(Of TextBox)(editor, "textBoxPlayerID").Text)

                       ' Index 1 shows the alphabetical list in place of the default one.
                       Part(Of ComboBox)(editor, "comboBoxPlayerAuswahl").SelectedIndex = 1
                       Dim alphabetical = Part(Of ListBox)(editor, "listBoxSortetAlphaPlayer")
                       Assert.True(alphabetical.Visible)
                       Assert.False(Part(Of ListBox)(editor, "listboxPLayerDefault").Visible)
                       ' Sorted, Anton Berg and Bruno Costa come before Martin Keller, so index 2
                       ' maps back to player 0. This also shows that player 2's empty name does
                       ' not take one of the first two places.
                       alphabetical.SelectedIndex = 2
                       Assert.Equal(0, players.SelectedIndex)
                       ' Player 0 is the only player WriteEditFile makes CF with Scoring and
                       ' LongShooting, and the LongShooting flag shows in checkBoxMidleShooting.
                       Assert.True(Part(Of CheckBox)(editor, "checkBoxPosCF").Checked)
                       Assert.True(Part(Of CheckBox)(editor, "checkBoxMidleShooting").Checked)
                       Assert.True(Part(Of CheckBox)(editor, "checkBoxScoring").Checked)
                       Assert.False(Part(Of CheckBox)(editor, "checkBoxPosGK").Checked)

                       ' Button3 searches by name text; Zor matches Zoran Ilic, player 3.
                       Part(Of TextBox)(editor, "searchPlayer").Text = "Zor"
                       Click(editor, "Button3")
                       Assert.Equal(3, players.SelectedIndex)
                       ' A search with no match leaves the selection where it was.
                       Part(Of TextBox)(editor, "searchPlayer").Text = "Nobody"
                       Click(editor, "Button3")
                       Assert.Equal(3, players.SelectedIndex)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub EditedPlayerValuesAreSavedIntoTheEditFile()
        Ui.Run(Sub()
                   Dim editFile = WriteEditFile(TempFolder())
                   Using editor = StartEditor()
                       OpenEditFile(editor, editFile)
                       ' Player 3 is edited. Player 1 is checked after reopening to show that the
                       ' other records were left alone.
                       Part(Of ListBox)(editor, "listBoxPlayerList").SelectedIndex = 3
                       Part(Of TextBox)(editor, "textBoxPlayerName").Text = "Zoran Novak"
                       Part(Of TextBox)(editor, "textBoxHeight").Text = "190"
                       Part(Of TextBox)(editor, "textBoxHeading").Text = "88"
                       Part(Of TextBox)(editor, "textBoxSpeed").Text = "91"
                       Part(Of ComboBox)(editor, "comboBoxFavSide").SelectedIndex = 2
                       Part(Of ComboBox)(editor, "comboBoxDribbleStyle").SelectedIndex = 9
                       Part(Of CheckBox)(editor, "checkBoxPosGK").Checked = True
                       Part(Of CheckBox)(editor, "checkBoxLines").Checked = True
                       Part(Of CheckBox)(editor, "checkBoxMidleShooting").Checked = True
                       ' An age that is no byte stops the save and leaves the file free for the next one.
                       Part(Of TextBox)(editor, "textBoxAge").Text = "old"
                       Assert.Throws(Of InvalidCastException)(Sub() Click(editor, "ButtonSavePlayerOF"))
                       Part(Of TextBox)(editor, "textBoxAge").Text = "31"
                       ' With no answers given, the save writes back to the opened file and the
                       ' run goes on without a dialog.
                       Using New DialogAnswers()
                           Click(editor, "ButtonSavePlayerOF")
                       End Using
                   End Using
                   ' A new editor reopening the same file shows the values reached the file, not
                   ' just the form.
                   Using editor = StartEditor()
                       OpenEditFile(editor, editFile)
                       Part(Of ListBox)(editor, "listBoxPlayerList").SelectedIndex = 3
                       Assert.Equal("Zoran Novak", Part(Of TextBox)(editor, "textBoxPlayerName").Text)
                       Assert.Equal("190", Part(Of TextBox)(editor, "textBoxHeight").Text)
                       Assert.Equal("88", Part(Of TextBox)(editor, "textBoxHeading").Text)
                       Assert.Equal("91", Part(Of TextBox)(editor, "textBoxSpeed").Text)
                       Assert.Equal("31", Part(Of TextBox)(editor, "textBoxAge").Text)
                       Assert.Equal(2, Part(Of ComboBox)(editor, "comboBoxFavSide").SelectedIndex)
                       Assert.Equal(9, Part(Of ComboBox)(editor, "comboBoxDribbleStyle").SelectedIndex)
                       Assert.True(Part(Of CheckBox)(editor, "checkBoxPosGK").Checked)
                       Assert.True(Part(Of CheckBox)(editor, "checkBoxLines").Checked)
                       Assert.True(Part(Of CheckBox)(editor, "checkBoxMidleShooting").Checked)
                       ' The neighbouring ability boxes stay off, so checking Lines and
                       ' MidleShooting wrote only those two flags.
                       Assert.False(Part(Of CheckBox)(editor, "checkBoxPositioning").Checked)
                       Assert.False(Part(Of CheckBox)(editor, "checkBoxPostPlayer").Checked)
                       Part(Of ListBox)(editor, "listBoxPlayerList").SelectedIndex = 1
                       Assert.Equal("Anton Berg", Part(Of TextBox)(editor, "textBoxPlayerName").Text)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub RatingBoxesClearClampAndColourTheirValue()
        Ui.Run(Sub()
                   Using editor = StartEditor()
                       OpenEditFile(editor, WriteEditFile(TempFolder()))
                       Dim attack = Part(Of TextBox)(editor, "textBoxAttack")
                       ' Reads entry 0's attack on each call, so every check sees the value stored
                       ' by the latest edit.
                       Dim stored = Function() Part(Of List(Of ListOfPlayers))(editor, "_ListOfPlayers")(0).attack
                       attack.Text = "abc"
                       ' Non-numeric text is cleared from the box and stored as an empty string.
                       Assert.Equal("", attack.Text)
                       Assert.Equal("", stored())
                       attack.Text = "0"
                       ' A value below the range is stored as 1. 150 is stored as 99, yet the box
                       ' turns red, unlike 90, which is orange.
                       Assert.Equal("1", stored())
                       Assert.Equal(Color.White, attack.BackColor)
                       attack.Text = "150"
                       Assert.Equal("99", stored())
                       Assert.Equal(Color.Red, attack.BackColor)
                       ' The band edges: 74 is white, 75 green-yellow, 89 yellow and 90 orange.
                       For Each band In {("75", Color.GreenYellow), ("89", Color.Yellow), ("90", Color.Orange), ("74", Color.White)}
                           attack.Text = band.Item1
                           Assert.Equal(band.Item2, attack.BackColor)
                       Next

                       ' Each edit updates the selected entry in place; with none selected it stores nothing.
                       Dim players = Part(Of List(Of ListOfPlayers))(editor, "_ListOfPlayers")
                       Dim count = players.Count
                       Part(Of TextBox)(editor, "textBoxSpeed").Text = "88"
                       Assert.Equal("88", players(0).topspeed)
                       Assert.Equal(count, players.Count)
                       Part(Of ListBox)(editor, "listBoxPlayerList").SelectedIndex = -1
                       Part(Of TextBox)(editor, "textBoxSpeed").Text = "70"
                       attack.Text = "70"
                       Part(Of TextBox)(editor, "textBoxPlayerName").Text = "Nobody"
                       Assert.Equal("88", players(0).topspeed)
                       Assert.Equal(count, players.Count)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub FaceAndHairAreWrittenForTheSelectedPlayer()
        Ui.Run(Sub()
                   Dim editFile = WriteEditFile(TempFolder())
                   Using editor = StartEditor()
                       OpenEditFile(editor, editFile)
                       ' Player 2, the one with the empty name, gets the new face and hair.
                       Part(Of ListBox)(editor, "listBoxPlayerList").SelectedIndex = 2
                       Dim faces = Part(Of ComboBox)(editor, "comboBoxFaces")
                       ' No face number may appear twice in the combo.
                       Assert.Equal(faces.Items.Count, faces.Items.Cast(Of Object)().Distinct().Count())
                       faces.SelectedIndex = faces.FindStringExact("262")
                       ' The hair number is typed into the combo's text, not picked from its
                       ' items.
                       Part(Of ComboBox)(editor, "comboBoxHair").Text = "3900"
                       ' Both boxes are checked before Button8, which writes face and hair and
                       ' shows one message box.
                       Part(Of CheckBox)(editor, "checkBoxFaces").Checked = True
                       Part(Of CheckBox)(editor, "checkBoxHair").Checked = True
                       Using answers As New DialogAnswers()
                           Click(editor, "Button8")
                           Assert.Single(answers.Captions)
                       End Using
                   End Using
                   Using editor = StartEditor()
                       OpenEditFile(editor, editFile)
                       ' After reopening, entry 2 holds the new values and player 1's face still
                       ' reads 259, so the write stayed on player 2.
                       Assert.Equal("262", Part(Of ListBox)(editor, "listBoxFaces").Items(2).ToString())
                       Assert.Equal("3900", Part(Of ListBox)(editor, "listBoxHair").Items(2).ToString())
                       Assert.Equal("259", Part(Of ListBox)(editor, "listBoxFaces").Items(1).ToString())
                   End Using
               End Sub)
    End Sub

End Class
