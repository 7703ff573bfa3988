Imports System.ComponentModel

''' <summary>The archive explorer, the CSV exports, the help menu and the number converter.</summary>
Public Class ToolsTests

    ''' <summary>
    ''' Builds a three-entry archive by hand, then drives the explorer through listing, export,
    ''' import, unpack and compress.
    ''' </summary>
    <Fact>
    Public Sub TheArchiveExplorerListsExportsImportsUnpacksAndCompressesEntries()
        Ui.Run(Sub()
                   Dim folder = TempFolder()
                   ' Forty repeats of the 9-byte phrase give 360 bytes, packed into a file before
                   ' being placed in the archive.
                   Dim content = Text.Encoding.ASCII.GetBytes(String.Concat(Enumerable.Repeat("kit data ", 40)))
                   Dim packed = File.ReadAllBytes(WritePacked(folder, "entry.bin", content))
                   ' The upper bound leaves 200 zero bytes after the packed entry.
                   Dim archive(512 + packed.Length + 199) As Byte
                   Text.Encoding.ASCII.GetBytes("AFS").CopyTo(archive, 0)
                   ' BitConverter writes in the machine's byte order. The entry count goes at byte
                   ' 4, after the "AFS" tag.
                   BitConverter.GetBytes(3UI).CopyTo(archive, 4)
                   For Each entry In {(0, 64UI, 100UI), (1, 256UI, 50UI), (2, 512UI, CUInt(packed.Length))}
                       ' Table row i is at 8 + i * 8, holding the entry's offset and then its
                       ' length. Entry 0 is 100 bytes at 64, entry 1 is 50 bytes at 256 and entry
                       ' 2 starts at 512.
                       BitConverter.GetBytes(entry.Item2).CopyTo(archive, 8 + entry.Item1 * 8)
                       BitConverter.GetBytes(entry.Item3).CopyTo(archive, 12 + entry.Item1 * 8)
                   Next
                   ' Bytes 256 to 305 are exactly entry 1's 50 bytes, so an export can be checked
                   ' against them.
                   For i = 256 To 305
                       archive(i) = 7
                   Next
                   packed.CopyTo(archive, 512)
                   Dim afs = Path.Combine(folder, "test.afs")
                   File.WriteAllBytes(afs, archive)

                   Using editor = StartEditor()
                       ShowTab(editor, "TabPage1")
                       Using New DialogAnswers(afs)
                           Click(editor, "Button2")
                       End Using
                       Dim rows = Part(Of ListView)(editor, "Lv")
                       Assert.Equal(3, rows.Items.Count)
                       ' Columns are index, name, offset, size, room and end. The room is the
                       ' distance to the next entry, 512 - 256 = 256, and the end is 256 + 50 =
                       ' 306.
                       Assert.Equal({"1", "unnamed_1.bin", "256", "50", "256", "306"},
                                    rows.Items(1).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(c) c.Text).ToArray())
                       ' The last entry's room runs to the end of the file.
                       Assert.Equal(CStr(archive.Length - 512), rows.Items(2).SubItems(4).Text)
                       rows.Items(1).Selected = True
                       ' BeginHex shows offset 256 as hex 100. The header length 32 is the 8 bytes
                       ' of tag and count plus three 8-byte table rows.
                       Assert.Equal("100", Part(Of TextBox)(editor, "BeginHex").Text)
                       Assert.Equal("32", Part(Of TextBox)(editor, "HeaderLenght").Text)
                       Assert.Equal(CStr(archive.Length), Part(Of TextBox)(editor, "DateiGr").Text)

                       Dim exported = Path.Combine(folder, "exported.bin")
                       Using New DialogAnswers(exported)
                           Part(Of ToolStripMenuItem)(editor, "ExportToolStripMenuItem").PerformClick()
                       End Using
                       Assert.Equal(Enumerable.Repeat(CByte(7), 50), File.ReadAllBytes(exported))

                       Dim fits = Path.Combine(folder, "fits.bin")
                       File.WriteAllBytes(fits, Enumerable.Repeat(CByte(9), 200).ToArray())
                       Dim tooLarge = Path.Combine(folder, "large.bin")
                       File.WriteAllBytes(tooLarge, New Byte(299) {})
                       ' The 200 bytes fit entry 1's room of 256 and are written. The 300 bytes do
                       ' not, and the second import ends with a message box captioned "Import".
                       Using answers As New DialogAnswers(fits, tooLarge)
                           Part(Of ToolStripMenuItem)(editor, "ImportToolStripMenuItem").PerformClick()
                           Part(Of ToolStripMenuItem)(editor, "ImportToolStripMenuItem").PerformClick()
                           Assert.StartsWith("Import:", answers.Captions.Last())
                       End Using
                       Dim changed = File.ReadAllBytes(afs)
                       ' Entry 1's length field sits at 12 + 1 * 8 = 20 and now holds 200.
                       Assert.Equal(200UI, BitConverter.ToUInt32(changed, 12 + 8))
                       Assert.Equal(Enumerable.Repeat(CByte(9), 200), changed.Skip(256).Take(200))
                       Assert.Equal("200", rows.Items(1).SubItems(3).Text)

                       rows.Items(2).Selected = True
                       Using New DialogAnswers()
                           Part(Of ToolStripMenuItem)(editor, "UnpackToolStripMenuItem").PerformClick()
                       End Using
                       ' Unpacking writes into the program's own Temp folder, under the entry's
                       ' listed name plus ".unzlib".
                       Dim unpacked = Path.Combine(Application.StartupPath, "Temp", "unnamed_2.bin.unzlib")
                       Assert.Equal(content, File.ReadAllBytes(unpacked))
                       ' Compress packs this file back into entry 2, so its text is replaced
                       ' before pressing the menu item.
                       File.WriteAllBytes(unpacked, Text.Encoding.ASCII.GetBytes("new kit data"))
                       Using New DialogAnswers()
                           Part(Of ToolStripMenuItem)(editor, "CompressToolStripMenuItem").PerformClick()
                       End Using
                       ' Entry 2 is read back using the size column after the compress, then
                       ' unpacked in a folder of its own to compare the text.
                       Dim entry2 = File.ReadAllBytes(afs).Skip(512).Take(CInt(rows.Items(2).SubItems(3).Text)).ToArray()
                       File.WriteAllBytes(Path.Combine(folder, "entry2.bin"), entry2)
                       Assert.Equal("new kit data", Text.Encoding.ASCII.GetString(ReadPacked(Path.Combine(folder, "entry2.bin"))))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub PlayersTeamsAndStadiumsAreExportedToCsv()
        Ui.Run(Sub()
                   Dim folder = TempFolder()
                   Using editor = StartEditor()
                       OpenEditFile(editor, WriteEditFile(folder))
                       ' The exe is loaded too, so the stadium export has names to write.
                       Using New DialogAnswers(WriteExe(folder))
                           Part(Of ToolStripMenuItem)(editor, "OpenToolStripMenuItem1").PerformClick()
                       End Using
                       Dim exports = {("ExportToCSVToolStripMenuItem", "players.csv"), ("ExportTeamsToCSVToolStripMenuItem", "teams.csv"),
                                      ("ExportStadiumToCSVToolStripMenuItem", "stadiums.csv")}
                       For Each export In exports
                           Using New DialogAnswers(Path.Combine(folder, export.Item2))
                               Part(Of ToolStripMenuItem)(editor, export.Item1).PerformClick()
                           End Using
                       Next
                   End Using
                   Dim players = File.ReadAllLines(Path.Combine(folder, "players.csv"))
                   ' One header line plus one line per player slot: 1 + 7133.
                   Assert.Equal(7134, players.Length)
                   Assert.StartsWith("index;name;shirtname;spacing;commentary;height;weight;", players(0))
                   Assert.StartsWith("1;Anton Berg;ANTON BERG;1;;171;71;1;2;", players(2))
                   ' Only the first data row is checked to have as many fields as the header.
                   Assert.Equal(players(0).Split(";"c).Length, players(2).Split(";"c).Length)
                   Dim teams = File.ReadAllLines(Path.Combine(folder, "teams.csv"))
                   Assert.Equal({"index;name;short;ID;stadium;chant", "0;English Team 0;S0;500;1;10"}, teams.Take(2).ToArray())
                   ' Header plus the one loaded block of 341 teams.
                   Assert.Equal(342, teams.Length)
                   Dim stadiums = File.ReadAllLines(Path.Combine(folder, "stadiums.csv"))
                   Assert.Equal({"index;name", "0;Stadium 0"}, stadiums.Take(2).ToArray())
                   ' The last of the 40 stadiums, indices 0 to 39.
                   Assert.Equal("39;Stadium 39", stadiums.Last())
               End Sub)
    End Sub

    <Fact>
    Public Sub TheHelpMenuOpensWhatItNames()
        Ui.Run(Sub()
                   ' A stand-in on PATH answers to the name "http://www.pesonline.de" and records each start.
                   Dim opener = TempFolder()
                   Dim record = Path.Combine(opener, "opened.txt")
                   ' The folder "http:" with a file inside lets the link text resolve to a
                   ' runnable file under the added PATH entry.
                   Directory.CreateDirectory(Path.Combine(opener, "http:"))
                   Dim standIn = Path.Combine(opener, "http:", "www.pesonline.de")
                   ' The script appends the name it was started under, $0, to the record file.
                   File.WriteAllText(standIn, "#!/bin/sh" & vbLf & "echo ""$0"" >> '" & record & "'" & vbLf)
                   ' The file needs its execute bit before it can be started.
                   Diagnostics.Process.Start("chmod", "+x """ & standIn & """").WaitForExit()
                   Environment.SetEnvironmentVariable("PATH", opener & ":" & Environment.GetEnvironmentVariable("PATH"))

                   Using editor = StartEditor()
                       For Each link In {"PesonlinedeToolStripMenuItem", "CheckForUpdateToolStripMenuItem"}
                           Part(Of ToolStripMenuItem)(editor, link).PerformClick()
                       Next
                       ' The script runs in separate processes, so the record is read only after
                       ' giving them time.
                       Pump(500)
                       ' Each of the two link items must have started the script once.
                       Assert.Equal(2, File.ReadAllLines(record).Count(Function(l) l.EndsWith("http://www.pesonline.de")))

                       ' Mono opens a document only through a run bit: reaching one, it is refused
                       ' access, where a missing file would not be found.
                       For Each document In {("ReadMeToolStripMenuItem", "Readme.txt"), ("GermanToolStripMenuItem", "BannerRelink_de.txt"),
                                             ("EnglishToolStripMenuItem", "BannerRelink_en.txt")}
                           Assert.True(File.Exists(Path.Combine(Application.StartupPath, "Docs", document.Item2)))
                           Dim refused = Assert.Throws(Of Win32Exception)(Sub() Part(Of ToolStripMenuItem)(editor, document.Item1).PerformClick())
                           Assert.Equal(5, refused.NativeErrorCode)
                       Next

                       Using answers As New DialogAnswers()
                           Part(Of ToolStripMenuItem)(editor, "AboutToolStripMenuItem").PerformClick()
                           ' The About item shows one message box, recorded as "caption: text".
                           Assert.Equal({"About: PES 2010 Editor 1.0.0.0"}, answers.Captions)
                       End Using
                   End Using
               End Sub)
    End Sub

    ''' <summary>
    ''' Button6 writes the bits lowest first: 6 is binary 110, so TextBox2 shows "011".
    ''' </summary>
    <Fact>
    Public Sub Button6TurnsTheNumberIntoBinaryDigits()
        Ui.Run(Sub()
                   Using editor = StartEditor()
                       ShowTab(editor, "TabPage1")
                       Part(Of TextBox)(editor, "TextBox1").Text = "6"
                       Click(editor, "Button6")
                       Assert.Equal("011", Part(Of TextBox)(editor, "TextBox2").Text)
                   End Using
               End Sub)
    End Sub

End Class
