Imports PESLib.Player

''' <summary>The online database and the balls and boots lists in the packed database files.</summary>
Public Class DatabaseTests

    <Fact>
    Public Sub APlayerSavedIntoTheOnlineDBIsPackedIntoUnnamed4AndUnnamed1967()
        Ui.Run(Sub()
                   Dim folder = TempFolder()
                   ' 1,600,000 bytes, indices 0 to 1599999; the checks at the end require both
                   ' saved files to unpack to exactly this length.
                   Dim database(1599999) As Byte
                   ' Bytes 691 to 693 follow player 1's byte 690 (470 + 220). Seeding them with
                   ' &H5A lets the last check show that the save writes byte 690 and leaves these
                   ' three as they were.
                   For i = 691 To 693
                       database(i) = &H5A
                   Next
                   Dim unnamed4 = WritePacked(folder, "unnamed_4.bin", database)
                   ' unnamed_1967 starts as a packed 10-byte file. After the save it must unpack
                   ' to the full 1,600,000 bytes, so the save replaces its whole content.
                   Dim unnamed1967 = WritePacked(folder, "unnamed_1967.bin", New Byte(9) {})
                   Using editor = StartEditor()
                       OpenEditFile(editor, WriteEditFile(folder))
                       Using New DialogAnswers(unnamed4)
                           Part(Of ToolStripMenuItem)(editor, "OpenToolStripMenuItem").PerformClick()
                       End Using
                       ' The open command takes unnamed4 from DialogAnswers, and the path box must
                       ' then show it.
                       Assert.Equal(unnamed4, Part(Of TextBox)(editor, "textBoxPfadunnamed_4").Text)

                       ' Every player is saved, not only those up to the selected one.
                       Part(Of ListBox)(editor, "listBoxPlayerList").SelectedIndex = 3
                       Part(Of TextBox)(editor, "textBoxPlayerName").Text = "Zoran Novak"
                       Part(Of ListBox)(editor, "listBoxPlayerList").SelectedIndex = 1
                       Part(Of TextBox)(editor, "textBoxPlayerName").Text = "Anton Weber"
                       ' Height, speed and age go to player 1. Age 30 comes back below as byte 15
                       ' at 470 + 220, and player 4's edit-file age byte 14 shows as 29 in the
                       ' player editor, so the stored byte is the age minus 15.
                       Part(Of TextBox)(editor, "textBoxHeight").Text = "185"
                       Part(Of TextBox)(editor, "textBoxSpeed").Text = "77"
                       Part(Of TextBox)(editor, "textBoxAge").Text = "30"
                       Part(Of ToolStripMenuItem)(editor, "SaveToolStripMenuItem1").PerformClick()
                       ' Stamina is set only after the menu save, and then
                       ' ButtonSavePlayerOnlineDB runs. The 66 checked below shows that this
                       ' button also saves edits made after the menu save.
                       Part(Of TextBox)(editor, "textBoxStamina").Text = "66"
                       Click(editor, "ButtonSavePlayerOnlineDB")

                       ' Both online-database save buttons are on TabPage10.
                       ShowTab(editor, "TabPage10")
                       ' The answers are handed out in order, unnamed4 then unnamed1967. Exactly
                       ' two captions are expected, one per save button.
                       Using answers As New DialogAnswers(unnamed4, unnamed1967)
                           Click(editor, "ButtonSaveOnlineDB_4")
                           Click(editor, "ButtonSaveOnlineDB_1967")
                           Assert.Equal(2, answers.Captions.Count)
                       End Using
                       Assert.Equal(unnamed1967, Part(Of TextBox)(editor, "textBoxPfadunnamed_1967").Text)
                   End Using
                   ' Both files must unpack to the same player data.
                   For Each packed In {unnamed4, unnamed1967}
                       Dim data = ReadPacked(packed)
                       Assert.Equal(1600000, data.Length)
                       ' Online records are 220 bytes apart, like the edit file's, but start 384
                       ' bytes earlier: the name at &H12A (298) + 220 matches the edit file's 682
                       ' + 220.
                       Assert.Equal("Anton Weber", TextAt(data, &H12A + 220, 18))
                       Assert.Equal("Zoran Novak", TextAt(data, &H12A + 3 * 220, 18))
                       Assert.Equal(185, CInt(data(&H130 + 220 + 40)))
                       ' 41 is the 40 + n value that WriteEditFile's BasicSettings gives player 1.
                       ' The test never sets it, so it shows that untouched fields are carried
                       ' over from the edit file.
                       Assert.Equal(41, CInt(data(&H12A + 220 + 98)))
                       Assert.Equal(77, CInt(data(&H128 + 220 + 56)))
                       Assert.Equal(66, CInt(data(&H128 + 220 + 55)))
                       ' Byte 690 holds age 30 as 15, and bytes 691 to 693 keep the seeded &H5A.
                       Assert.Equal({CByte(15), CByte(&H5A), CByte(&H5A), CByte(&H5A)}, data.Skip(470 + 220).Take(4).ToArray())
                   Next
               End Sub)
    End Sub

    ''' <summary>A packed file of three 148-byte records named through PESLib.</summary>
    Private Shared Function PackedNames(ByVal folder As String, ByVal name As String, ByVal ParamArray names As String()) As String
        ' One 148-byte record per name: three names make 444 bytes, indices 0 to 443. The boots
        ' test passes two names.
        Dim data(names.Length * 148 - 1) As Byte
        For i = 0 To names.Length - 1
            ' The lambda reads n, a copy made on each pass, not the loop variable.
            Dim n = i
            ' The PlayerName is created inside edit, after Patch has built its Player on this
            ' record's window, so Name lands within bytes i * 148 to i * 148 + 147.
            Patch(data, i * 148, 148, Sub()
                                           Dim field As New PlayerName()
                                           field.Name = names(n)
                                       End Sub)
        Next
        Return WritePacked(folder, name, data)
    End Function

    <Fact>
    Public Sub ARenamedBallIsSavedAndPackedIntoUnnamed1964()
        Ui.Run(Sub()
                   Dim folder = TempFolder()
                   ' Three records named Ball A to Ball C, at offsets 0, 148 and 296, the offsets
                   ' read back at the end.
                   Dim packed = PackedNames(folder, "unnamed_1964.bin", "Ball A", "Ball B", "Ball C")
                   Using editor = StartEditor()
                       OpenEditFile(editor, WriteEditFile(folder))
                       ShowTab(editor, "TabPage4")
                       Using New DialogAnswers(packed)
                           Click(editor, "ButtonLoadBalls")
                       End Using
                       Assert.Equal(packed, Part(Of TextBox)(editor, "BallsPathTextBox").Text)
                       Dim balls = Part(Of ListBox)(editor, "listBoxBalls")
                       Assert.Equal({"Ball A", "Ball B", "Ball C"}, balls.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray())
                       balls.SelectedIndex = 1
                       ' Selecting in listBoxBalls fills textBoxBalls1 with the current name.
                       Assert.Equal("Ball B", Part(Of TextBox)(editor, "textBoxBalls1").Text)
                       ' Editing textBoxBalls renames entry 1 in listBoxBalls1, while
                       ' listBoxBallsdefault keeps the loaded name.
                       Part(Of TextBox)(editor, "textBoxBalls").Text = "Golden Ball"
                       Assert.Equal("Golden Ball", Part(Of ListBox)(editor, "listBoxBalls1").Items(1).ToString())
                       Assert.Equal("Ball B", Part(Of ListBox)(editor, "listBoxBallsdefault").Items(1).ToString())
                       ' A second rename goes through listBoxBalls1 and textBoxBalls1, so both
                       ' edit routes must reach the saved file.
                       Part(Of ListBox)(editor, "listBoxBalls1").SelectedIndex = 2
                       Part(Of TextBox)(editor, "textBoxBalls1").Text = "Silver Ball"
                       ' No path is answered, so the save writes to the file loaded above and
                       ' shows exactly one message box.
                       Using answers As New DialogAnswers()
                           Click(editor, "ButtonSaveBalls1964")
                           Assert.Single(answers.Captions)
                       End Using
                   End Using
                   Dim data = ReadPacked(packed)
                   ' Record 0 was never edited and must keep Ball A.
                   Assert.Equal({"Ball A", "Golden Ball", "Silver Ball"}, {0, 148, 296}.Select(Function(o) TextAt(data, o, 18)).ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub ARenamedBootIsSavedAndPackedIntoUnnamed1971()
        Ui.Run(Sub()
                   Dim folder = TempFolder()
                   ' Two records, so the unpacked data is 296 bytes and Boot B sits at 148.
                   Dim packed = PackedNames(folder, "unnamed_1971.bin", "Boot A", "Boot B")
                   Using editor = StartEditor()
                       OpenEditFile(editor, WriteEditFile(folder))
                       ShowTab(editor, "TabPage9")
                       Using New DialogAnswers(packed)
                           Click(editor, "ButtonLoadBoots1")
                       End Using
                       Part(Of ListBox)(editor, "listBoxBoot1").SelectedIndex = 0
                       Assert.Equal("Boot A", Part(Of TextBox)(editor, "textBoxBoots").Text)
                       ' textBoxBoots1 is the edit box here. listBoxBoot shows the new name, and
                       ' listBoxBootDefault keeps Boot A.
                       Part(Of TextBox)(editor, "textBoxBoots1").Text = "Speed Boot"
                       Assert.Equal("Speed Boot", Part(Of ListBox)(editor, "listBoxBoot").Items(0).ToString())
                       Assert.Equal("Boot A", Part(Of ListBox)(editor, "listBoxBootDefault").Items(0).ToString())
                       ' With no answers given, the save uses the path from the load.
                       Using New DialogAnswers()
                           Click(editor, "ButtonSaveBoots19711")
                       End Using
                   End Using
                   Dim data = ReadPacked(packed)
                   ' Only record 0 changed; record 1 keeps Boot B.
                   Assert.Equal({"Speed Boot", "Boot B"}, {0, 148}.Select(Function(o) TextAt(data, o, 18)).ToArray())
               End Sub)
    End Sub

End Class
