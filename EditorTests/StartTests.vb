''' <summary>Starting the editor and opening an edit file.</summary>
Public Class StartTests

    ''' <summary>
    ''' The window right after StartEditor, with no edit file opened: the seven tab captions in
    ''' order, the five menu captions and a disabled abilities group, which becomes enabled once a
    ''' file is opened.
    ''' </summary>
    <Fact>
    Public Sub StartShowsTheWindowWithItsTabsAndMenus()
        Ui.Run(Sub()
                   Using editor = StartEditor()
                       Dim tabs = Part(Of TabControl)(editor, "tabControl")
                       Assert.True(editor.Visible)
                       Assert.Equal({"Player", "Teams", "Leagues / Stadiums", "Relink", "Relink (new)", "Banner Relink", "AFS Explorer"},
                                    tabs.TabPages.Cast(Of TabPage)().Select(Function(p) p.Text).ToArray())
                       ' Menu captions carry mnemonic ampersands, for example "&File", so they are
                       ' stripped before comparing with the plain names.
                       Dim menus = Part(Of MenuStrip)(editor, "MenuStrip1").Items.Cast(Of ToolStripItem)().Select(Function(m) m.Text.Replace("&", ""))
                       Assert.Equal({"File", "PES2010 online DB", "Stadium", "Tools", "Help"}, menus.ToArray())
                       Assert.False(Part(Of GroupBox)(editor, "groupBoxAbilities").Enabled)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub OpeningAnEditFileTwiceListsItsContentsOnce()
        Ui.Run(Sub()
                   Dim editFile = WriteEditFile(TempFolder())
                   Using editor = StartEditor()
                       ' The checked box picks which language's team names the open loads, which
                       ' is why the team lists below show "German Team" entries.
                       Part(Of CheckBox)(editor, "CheckBoxGer").Checked = True
                       OpenEditFile(editor, editFile)

                       Dim players = Part(Of ListBox)(editor, "listBoxPlayerList")
                       ' Every player slot gets a row, named or not: 7133 rows, of which only four
                       ' carry names in this edit file.
                       Assert.Equal(7133, players.Items.Count)
                       ' Slots without a name are listed with the "<unnamed_" prefix, as at
                       ' indices 2 and 5 here.
                       Assert.Equal({"Martin Keller", "Anton Berg", "<unnamed_", "Zoran Ilic", "Bruno Costa", "<unnamed_"},
                                    players.Items.Cast(Of Object)().Take(6).Select(Function(i) i.ToString()).ToArray())
                       Assert.Equal(4, Part(Of ListBox)(editor, "listboxPLayerDefault").Items.Count)
                       ' The sorted list holds only the four named players, not the 7133 slots,
                       ' and the default list also holds four items.
                       Dim alphabetical = Part(Of ListBox)(editor, "listBoxSortetAlphaPlayer")
                       Assert.Equal({"Anton Berg", "Bruno Costa", "Martin Keller", "Zoran Ilic"}, alphabetical.Items.Cast(Of String)())
                       Assert.Equal(7133, Part(Of ComboBox)(editor, "comboBoxPlayers").Items.Count)
                       Assert.Equal("26", Part(Of ListBox)(editor, "listBoxPlayerAge").Items(1).ToString())
                       Assert.Equal("1003", Part(Of ListBox)(editor, "listBoxPlayerID").Items(3).ToString())
                       Assert.Equal("260", Part(Of ListBox)(editor, "listBoxFaces").Items(2).ToString())
                       Assert.Equal("3841", Part(Of ListBox)(editor, "listBoxHair").Items(4).ToString())
                       Assert.Equal("7", Part(Of ListBox)(editor, "listBoxBoots").Items(4).ToString())
                       Assert.Equal("League 3", Part(Of ListBox)(editor, "listBoxLeagues").Items(3).ToString())
                       Assert.Equal("S2", Part(Of ListBox)(editor, "listBoxTeamsShort").Items(2).ToString())
                       Assert.Equal("German Team 1", Part(Of ListBox)(editor, "listBoxTeams2").Items(1).ToString())
                       Assert.Equal("501", Part(Of ListBox)(editor, "listBoxTeamID").Items(1).ToString())
                       Assert.Equal("12", Part(Of ListBox)(editor, "ListBoxLoadChants").Items(2).ToString())
                       Assert.Equal("3", Part(Of ListBox)(editor, "listBoxHomeStadium").Items(2).ToString())
                       Assert.Equal("German Team 4", Part(Of ListBox)(editor, "listBoxTeamList").Items(4).ToString())
                       Assert.True(Part(Of GroupBox)(editor, "groupBoxAbilities").Enabled)
                       Assert.False(Part(Of GroupBox)(editor, "GroupBoxPCards").Enabled)
                       Assert.Equal("OF load succesfully...", Part(Of Label)(editor, "labelloadof").Text)
                       Assert.Equal(editFile, Part(Of TextBox)(editor, "textBoxPfad_PES2010_OF").Text)

                       ' A second open of the same file must not add the names to the sorted list
                       ' again. The age list, though, is not cleared: it ends with 14265 items,
                       ' 7133 from the first open plus 7132 from the second.
                       OpenEditFile(editor, editFile)
                       Assert.Equal({"Anton Berg", "Bruno Costa", "Martin Keller", "Zoran Ilic"}, alphabetical.Items.Cast(Of String)())
                       Assert.Equal(14265, Part(Of ListBox)(editor, "listBoxPlayerAge").Items.Count)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub LanguageBoxesAndRefreshTeamsLoadTeamNamesIntoBothLists()
        Ui.Run(Sub()
                   Using editor = StartEditor()
                       ' Opens through the second open menu item rather than OpenEditFile's
                       ' default one, so both entries are covered.
                       OpenEditFile(editor, WriteEditFile(TempFolder()), "OFLadenToolStripMenuItem")
                       ShowTab(editor, "TabPage2")
                       Dim teams = Part(Of ListBox)(editor, "listBoxTeamList")
                       Dim banner = Part(Of ListBox)(editor, "listBoxTeams2")
                       Dim boxes = {"checkBoxSelectEnglish", "checkBoxSelectFrance", "checkBoxSelectGerman",
                                    "checkBoxSelectItaly", "checkBoxSelectSpain", "checkBoxSelectPortugal"}
                       ' Each language box in turn replaces the team list with that language's
                       ' block of 341 names, and the banner list mirrors it.
                       For language = 0 To 5
                           Part(Of CheckBox)(editor, boxes(language)).Checked = True
                           Assert.Equal(341, teams.Items.Count)
                           Assert.Equal(TeamName(language, 3), teams.Items(3).ToString())
                           Assert.Equal(TeamName(language, 3), banner.Items(3).ToString())
                           ' Checking one language box unchecks the others, so exactly one stays
                           ' checked after each step.
                           Assert.Equal(1, boxes.Count(Function(b) Part(Of CheckBox)(editor, b).Checked))
                       Next

                       ' Refresh Teams loads all six blocks one after another in box order, 6 *
                       ' 341 = 2046 names. Team 4 of language 2 then sits at 2 * 341 + 4 = 686.
                       Click(editor, "loadTeamsButton")
                       Assert.Equal(2046, teams.Items.Count)
                       Assert.Equal(2046, banner.Items.Count)
                       For language = 0 To 5
                           Assert.Equal(TeamName(language, 4), teams.Items(language * 341 + 4).ToString())
                       Next
                       ' After the refresh no single language is selected, so every box is
                       ' cleared.
                       Assert.False(boxes.Any(Function(b) Part(Of CheckBox)(editor, b).Checked))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub SelectingAPlayerShowsHimAndAnAttributeListFillsItsBox()
        Ui.Run(Sub()
                   Using editor = StartEditor()
                       OpenEditFile(editor, WriteEditFile(TempFolder()))
                       ' Setting SelectedIndex raises the selection event that fills every player
                       ' field from slot 3.
                       Part(Of ListBox)(editor, "listBoxPlayerList").SelectedIndex = 3

                       Assert.Equal("Zoran Ilic", Part(Of TextBox)(editor, "textBoxPlayerName").Text)
                       Assert.Equal("ZORAN ILIC", Part(Of TextBox)(editor, "textBoxPlayerShirtName").Text)
                       Assert.Equal("173", Part(Of TextBox)(editor, "textBoxHeight").Text)
                       Assert.Equal("83", Part(Of TextBox)(editor, "textBoxSpeed").Text)
                       Assert.Equal("63", Part(Of TextBox)(editor, "textBoxAttack").Text)
                       Assert.Equal(1, Part(Of ComboBox)(editor, "comboBoxFoot").SelectedIndex)
                       Assert.Equal(43, Part(Of ComboBox)(editor, "comboBoxNationality").SelectedIndex)
                       Assert.Equal(23, Part(Of ComboBox)(editor, "comboBoxGoalCeleb1").SelectedIndex)
                       Assert.Equal("28", Part(Of TextBox)(editor, "textBoxAge").Text)
                       Assert.Equal("1003", Part(Of TextBox)(editor, "textBoxPlayerID").Text)
                       Assert.Equal("261", Part(Of ComboBox)(editor, "comboBoxFaces").Text)

                       ' The box takes the picked item's text: index 76 gives "77".
                       Part(Of ListBox)(editor, "listBoxPlayerShootAcc").SelectedIndex = 76
                       Assert.Equal("77", Part(Of TextBox)(editor, "textBoxShotAcc").Text)
                       ' Picking age item 0 writes its text "25" over the selected player's age of
                       ' 28.
                       Part(Of ListBox)(editor, "listBoxPlayerAge").SelectedIndex = 0
                       Assert.Equal("25", Part(Of TextBox)(editor, "textBoxAge").Text)
                   End Using
               End Sub)
    End Sub

    ''' <summary>
    ''' Pumping gives the form's timer its ticks. Without DoEvents this thread never runs its
    ''' message loop, and the bar would not move.
    ''' </summary>
    <Fact>
    Public Sub TheTimerMovesTheProgressBar()
        Ui.Run(Sub()
                   Using editor = StartEditor()
                       Dim bar = Part(Of ProgressBar)(editor, "ProgressBar1")
                       Dim before = bar.Value
                       Pump(300)
                       Assert.NotEqual(before, bar.Value)
                   End Using
               End Sub)
    End Sub

End Class
