Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists the entries of an AFS archive: "AFS" and a zero byte, a UInt32 count, then count pairs
    ''' of UInt32 offset and size, little-endian. An entry may grow up to the next entry's begin, or
    ''' to the end of the archive for the last one.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        ' Only an OK result goes on to read the archive. Cancelling leaves txtboxof and the list
        ' as they were.
        Dim dlg As New OpenFileDialog
        dlg.Filter = "AFS-File (*.afs;*.img)|*.afs;*.img|All Files (*.*)|*.*"
        dlg.Title = "Datei Öffnen"
        If dlg.ShowDialog() <> DialogResult.OK Then Return
        ' Every later step (Lv_SelectedIndexChanged, SelectedEntry, ImportEntry) reopens the file
        ' named in txtboxof, so this text must keep naming the archive the list was built from.
        txtboxof.Text = dlg.FileName

        Dim archive As Byte() = File.ReadAllBytes(dlg.FileName)
        ' The four magic bytes at 0–3 are skipped rather than compared, and the count comes from
        ' offset 4. A count of 0 leaves the list empty. If the file is too short for an offset
        ' used here or below, BitConverter throws an ArgumentException.
        Dim count As Integer = CInt(BitConverter.ToUInt32(archive, 4))
        Lv.Items.Clear()
        For i As Integer = 0 To count - 1
            ' Entry i's pair starts at 8 + i * 8; for i = 2 the offset is at 24 and the size at
            ' 28. The UInt32 values go into Long, so a value above Int32.MaxValue stays positive.
            Dim begin As Long = BitConverter.ToUInt32(archive, 8 + i * 8)
            Dim length As Long = BitConverter.ToUInt32(archive, 12 + i * 8)
            ' The room of an entry runs to the next entry's offset, or to the file's end for the
            ' last entry. For example, an entry at 2048 with size 1000 and the next entry at 4096
            ' gives a limit of 4096 and a room of 2048.
            Dim limit As Long = If(i < count - 1, BitConverter.ToUInt32(archive, 8 + (i + 1) * 8), archive.Length)
            ' The column order (index, name, begin, size, room, end) is read back by SubItems
            ' index in the methods below, so it must not change. With the numbers above the row is
            ' 0, unnamed_0.bin, 2048, 1000, 2048, 3048.
            Lv.Items.Add(New ListViewItem(New String() {i.ToString(), "unnamed_" & i & ".bin", begin.ToString(),
                length.ToString(), (limit - begin).ToString(), (begin + length).ToString()}))
        Next
    End Sub

    ''' <summary>Shows the selected entry's place in the archive.</summary>
    Private Sub Lv_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Lv.SelectedIndexChanged
        ' SelectedIndexChanged also fires when a selection is cleared, with no selected item.
        ' Returning here keeps SelectedItems(0) from throwing.
        If Lv.SelectedItems.Count = 0 Then Return
        Dim row As ListViewItem = Lv.SelectedItems(0)
        unnamed.Text = row.SubItems(1).Text
        Begin.Text = row.SubItems(2).Text
        Lenght.Text = row.SubItems(3).Text
        MaxLenght.Text = row.SubItems(4).Text
        Endunnamed.Text = row.SubItems(5).Text
        ' The begin column is shown again in hexadecimal: 2048 gives "800".
        BeginHex.Text = CLng(row.SubItems(2).Text).ToString("X")
        ' The header size follows from the number of listed entries. The 8 covers the magic and
        ' the count, and each entry adds an 8-byte pair, so 3 entries give 32.
        HeaderLenght.Text = (8 + Lv.Items.Count * 8).ToString()
        ' The size is read from disk on every selection, so it reflects any in-place import.
        DateiGr.Text = New FileInfo(txtboxof.Text).Length.ToString()
    End Sub

    ''' <summary>The bytes of the selected entry.</summary>
    Private Function SelectedEntry() As Byte()
        ' A selected row is required; with none, SelectedItems(0) throws.
        Dim row As ListViewItem = Lv.SelectedItems(0)
        ' The array size comes from the current size column; VB's bound is the last index, so a
        ' size of 1000 gives 1000 bytes. A size of 0 gives a bound of -1, which is an empty array.
        Dim entry(CInt(row.SubItems(3).Text) - 1) As Byte
        Using archive As FileStream = File.OpenRead(txtboxof.Text)
            archive.Position = CLng(row.SubItems(2).Text)
            archive.Read(entry, 0, entry.Length)
        End Using
        Return entry
    End Function

    ''' <summary>
    ''' Writes the data over the selected entry and its new size into the archive's table, when it
    ''' fits the room up to the next entry; a larger file is refused.
    ''' </summary>
    Private Function ImportEntry(ByVal data As Byte()) As Boolean
        Dim row As ListViewItem = Lv.SelectedItems(0)
        ' The data is checked against the room column, not the current size, so an entry may grow
        ' up to the next entry's begin. With a room of 2048, 2048 bytes are accepted and 2049 are
        ' refused.
        If data.Length > CLng(row.SubItems(4).Text) Then
            MessageBox.Show("The file is larger than the room of " & row.SubItems(1).Text & ".", "Import", MessageBoxButtons.OK)
            Return False
        End If
        ' FileMode.Open writes into the existing archive in place. Because the last entry's room
        ' ends at the file's end, an accepted import never lengthens the file.
        Using archive As New BinaryWriter(File.Open(txtboxof.Text, FileMode.Open))
            ' When the new data is shorter than the old, the old bytes after it stay in the file.
            ' Only the size in the table marks where the entry now ends.
            archive.BaseStream.Position = CLng(row.SubItems(2).Text)
            archive.Write(data)
            ' This is the size half of the entry's pair, the same 12 + i * 8 that Button2_Click
            ' read. row.Index equals the entry index because rows were added in table order. The
            ' offset half is left as it was.
            archive.BaseStream.Position = 12 + row.Index * 8
            ' CUInt makes BinaryWriter write exactly four little-endian bytes, matching the
            ' table's UInt32 field.
            archive.Write(CUInt(data.Length))
        End Using
        ' The row's size and end are updated so that a later export or unpack reads the new size
        ' without re-listing. Begin and room stay valid because no offset moved.
        row.SubItems(3).Text = data.Length.ToString()
        row.SubItems(5).Text = (CLng(row.SubItems(2).Text) + data.Length).ToString()
        Return True
    End Function

    Private Sub ExportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExportToolStripMenuItem.Click
        Dim dlg As New SaveFileDialog
        dlg.FileName = Lv.SelectedItems(0).SubItems(1).Text
        dlg.Filter = "Bin-File (*.bin)|*.bin"
        dlg.Title = "Datei speichern"
        ' The entry is read from the archive only after the user confirms a target.
        If dlg.ShowDialog() = DialogResult.OK Then File.WriteAllBytes(dlg.FileName, SelectedEntry())
    End Sub

    Private Sub ImportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ImportToolStripMenuItem.Click
        Dim dlg As New OpenFileDialog
        dlg.Filter = "Bin-File (*.bin)|*.bin|All Files (*.*)|*.*"
        dlg.Title = "Datei Öffnen"
        ' AndAlso skips the import on cancel. ImportEntry shows its own message when it refuses,
        ' so only success is reported here.
        If dlg.ShowDialog() = DialogResult.OK AndAlso ImportEntry(File.ReadAllBytes(dlg.FileName)) Then
            MessageBox.Show(Lv.SelectedItems(0).SubItems(1).Text & " imported...", "Done...", MessageBoxButtons.OK)
        End If
    End Sub

    ''' <summary>Unpacks the selected entry with zlibtool into Temp/unnamed_N.bin.unzlib.</summary>
    Private Sub UnpackToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UnpackToolStripMenuItem.Click
        Dim name As String = Lv.SelectedItems(0).SubItems(1).Text
        ' The entry is written under its list name before the tool runs, and that copy is deleted
        ' afterwards. Only the .unzlib output is left for CompressToolStripMenuItem_Click to pick
        ' up.
        File.WriteAllBytes(TempPath(name), SelectedEntry())
        RunZlibtool(name & " -d")
        File.Delete(TempPath(name))
        MessageBox.Show(name & " unpacked to " & TempPath(name & ".unzlib"), "Done...", MessageBoxButtons.OK)
    End Sub

    ''' <summary>Packs Temp/unnamed_N.bin.unzlib with zlibtool and imports the result into the selected entry.</summary>
    Private Sub CompressToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CompressToolStripMenuItem.Click
        ' The tool gets unnamed_N.bin.unzlib, and its result is read from that name plus ".zlib",
        ' the file Unpack left behind.
        Dim name As String = Lv.SelectedItems(0).SubItems(1).Text & ".unzlib"
        RunZlibtool(name)
        Dim packed As Byte() = File.ReadAllBytes(TempPath(name & ".zlib"))
        ' The packed file is deleted before importing, so it is gone even when ImportEntry refuses
        ' it for size.
        File.Delete(TempPath(name & ".zlib"))
        If ImportEntry(packed) Then
            MessageBox.Show(name & " compressed and imported...", "Done...", MessageBoxButtons.OK)
        End If
    End Sub

    ''' <summary>Asks where to save a CSV file and writes a header line and the rows, ";" separated.</summary>
    Private Sub SaveCsv(ByVal name As String, ByVal header As String(), ByVal rows As IEnumerable(Of Object()))
        Dim dlg As New SaveFileDialog
        dlg.FileName = name
        dlg.Filter = "CSV-File (*.csv)|*.csv"
        dlg.Title = "Datei speichern"
        If dlg.ShowDialog() <> DialogResult.OK Then Return
        ' The header is the first line. Joining an Object() calls ToString on each value, and a
        ' Nothing value becomes an empty cell.
        Dim lines As New List(Of String) From {String.Join(";", header)}
        For Each row In rows
            lines.Add(String.Join(";", row))
        Next
        File.WriteAllLines(dlg.FileName, lines)
    End Sub

    ''' <summary>Every listed player with his index and each ListOfPlayers field.</summary>
    Private Sub ExportToCSVToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExportToCSVToolStripMenuItem.Click
        ' The header and every row use this one fields array, so the columns stay aligned with
        ' their names.
        Dim fields = GetType(ListOfPlayers).GetFields()
        ' Rows are counted from listBoxPlayerList, but their values come from _ListOfPlayers(i),
        ' so that list must hold at least as many entries as the list box.
        SaveCsv("Players.csv", {"index"}.Concat(fields.Select(Function(f) f.Name)).ToArray(),
                Enumerable.Range(0, listBoxPlayerList.Items.Count).Select(
                    Function(i) New Object() {i}.Concat(fields.Select(Function(f) f.GetValue(_ListOfPlayers(i)))).ToArray()))
    End Sub

    Private Sub ExportTeamsToCSVToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExportTeamsToCSVToolStripMenuItem.Click
        ' All six list boxes are read at the same index k. The count comes from listBoxTeamsShort,
        ' so each of the others needs at least that many items.
        SaveCsv("Teams.csv", {"index", "name", "short", "ID", "stadium", "chant"},
                Enumerable.Range(0, listBoxTeamsShort.Items.Count).Select(
                    Function(k) New Object() {k, listBoxTeams2.Items(k), listBoxTeamsShort.Items(k), listBoxTeamID.Items(k),
                                              listBoxHomeStadium.Items(k), ListBoxLoadChants.Items(k)}))
    End Sub

    Private Sub ExportStadiumToCSVToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExportStadiumToCSVToolStripMenuItem.Click
        SaveCsv("Stadiums.csv", {"index", "name"},
                Enumerable.Range(0, listBoxStadium.Items.Count).Select(Function(s) New Object() {s, listBoxStadium.Items(s)}))
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AboutToolStripMenuItem.Click
        ' ProductName and Version come from the assembly's attributes.
        Dim info As New ApplicationServices.AssemblyInfo(GetType(Form1).Assembly)
        MessageBox.Show(info.ProductName & " " & info.Version.ToString(), "About", MessageBoxButtons.OK)
    End Sub

    ''' <summary>
    ''' This one handler serves both the site entry and the update entry.
    ''' </summary>
    Private Sub PesonlinedeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PesonlinedeToolStripMenuItem.Click, CheckForUpdateToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.pesonline.de")
    End Sub

    Private Sub GermanToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GermanToolStripMenuItem.Click
        ' Process.Start opens the text file with the program the system associates with .txt.
        System.Diagnostics.Process.Start(System.Windows.Forms.Application.StartupPath() & ("\Docs\BannerRelink_de.txt"))
    End Sub

    Private Sub EnglishToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EnglishToolStripMenuItem.Click
        System.Diagnostics.Process.Start(System.Windows.Forms.Application.StartupPath() & ("\Docs\BannerRelink_en.txt"))
    End Sub

    Private Sub Button6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button6.Click
        Dim converter As New NumberBaseConverter
        TextBox2.Text = converter.binäreZahl(TextBox1.Text)
    End Sub

    Private Sub Button9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button9.Click
        ChooseFile("All Files (*.*)|*.*", "", SoundPathTextBox)
    End Sub

End Class
