Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The stadium names of PES2010.exe: 40 records of 64 bytes from offset 5431296, the name at
    ''' each record start.
    ''' </summary>
    Private Const StadiumBase As Integer = 5431296
    Private Const StadiumStride As Integer = 64
    Private Const StadiumCount As Integer = 40

    ''' <summary>
    ''' Shows team k (the index Mod 341, as the combined list of Refresh Teams holds six leagues)
    ''' with its short name, home stadium, chant and ID.
    ''' </summary>
    Private Sub listBoxTeamList_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxTeamList.SelectedIndexChanged
        ' SelectedIndex is -1 while the list is cleared or refilled, so nothing is mirrored then.
        If listBoxTeamList.SelectedIndex < 0 Then Return
        ' Wraps the combined list onto one league's 341 teams. For example, index 400 gives k =
        ' 59, the same team slot in the second league block. The short-name, home-stadium, chant
        ' and ID lists are all indexed by that slot.
        Dim k As Integer = listBoxTeamList.SelectedIndex Mod 341
        textBoxTeamsRename.Text = listBoxTeamList.Text
        listBoxTeamsShort.SelectedIndex = k
        listBoxHomeStadium.SelectedIndex = k
        ListBoxLoadChants.SelectedIndex = k
        textBoxTeamID.Text = listBoxTeamID.Items(k).ToString()
    End Sub

    Private Sub listBoxTeamsShort_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxTeamsShort.SelectedIndexChanged
        textBoxTeamsShortRename.Text = listBoxTeamsShort.Text
    End Sub

    Private Sub textBoxTeamsRename_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles textBoxTeamsRename.TextChanged
        ' Hands the edited text and its list to KeepSelected, as the short-name, league and
        ' stadium boxes also do.
        KeepSelected(listBoxTeamList, textBoxTeamsRename.Text)
    End Sub

    Private Sub textBoxTeamsShortRename_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles textBoxTeamsShortRename.TextChanged
        KeepSelected(listBoxTeamsShort, textBoxTeamsShortRename.Text)
    End Sub

    ''' <summary>Selects the same team in listBoxTeamList, once both lists hold it.</summary>
    Private Sub listBoxTeams2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxTeams2.SelectedIndexChanged
        ' Guards against an index past the end of listBoxTeamList. A -1 passes the test and clears
        ' the selection there too.
        If listBoxTeams2.SelectedIndex < listBoxTeamList.Items.Count Then
            listBoxTeamList.SelectedIndex = listBoxTeams2.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Writes the selected team's name, short name and ID back into the edit file. The name goes
    ''' to the block of the checked language box; with none checked (after Refresh Teams) the
    ''' index \ 341 names the league block.
    ''' </summary>
    Private Sub ButtonSaveTeamOF_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonSaveTeamOF.Click
        Dim languages As CheckBox() = {checkBoxSelectEnglish, checkBoxSelectFrance, checkBoxSelectGerman,
            checkBoxSelectItaly, checkBoxSelectSpain, checkBoxSelectPortugal}
        ' These bases follow the order of languages, so the position of a checked box picks its
        ' block's start offset.
        Dim nameBases As Integer() = {2774812, 2774882, 2774952, 2775022, 2775092, 2775512}
        Dim index As Integer = listBoxTeamList.SelectedIndex
        Dim k As Integer = index Mod 341
        ' FindIndex returns the first checked box in array order, so if several are checked the
        ' earlier language wins.
        Dim language As Integer = Array.FindIndex(languages, Function(box) box.Checked)
        ' With no box checked, the league comes from the combined index. For example, index 700
        ' gives 700 \ 341 = 2 (the third base, 2774952) and k = 18, so the name goes to 2774952 +
        ' 18 * 1140 = 2795472.
        If language < 0 Then language = index \ 341

        ' The whole file is read, patched in memory and written back in one piece, so the path
        ' must name an existing file.
        Dim bin As Byte() = File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)
        SetRecordName(bin, nameBases(language) + k * 1140, 570, listBoxTeamList.Items(index).ToString(), 570)
        ' Short names use one block regardless of language, at the same 1140-byte team stride with
        ' a 570-byte window.
        SetRecordName(bin, 2775932 + k * 1140, 570, listBoxTeamsShort.Items(k).ToString(), 570)
        ' CUShort throws if the text is not a whole number from 0 to 65535. The ID fills two bytes
        ' at a 1896-byte team stride; for example, k = 2 writes at 2020208.
        BitConverter.GetBytes(CUShort(textBoxTeamID.Text)).CopyTo(bin, 2016416 + k * 1896)
        File.WriteAllBytes(textBoxPfad_PES2010_OF.Text, bin)
        MessageBox.Show("Team saved...", "Done...", MessageBoxButtons.OK)
    End Sub

    Private Sub listBoxLeagues_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxLeagues.SelectedIndexChanged
        textBoxLeagues.Text = listBoxLeagues.Text
    End Sub

    Private Sub textBoxLeagues_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles textBoxLeagues.TextChanged
        KeepSelected(listBoxLeagues, textBoxLeagues.Text)
        ' Keeps _ListOfLeagues in step with the edit, because buttonSaveLeagues_Click writes from
        ' that list, not from the list box.
        If listBoxLeagues.SelectedIndex >= 0 Then _ListOfLeagues(listBoxLeagues.SelectedIndex).LeagueName = textBoxLeagues.Text
    End Sub

    Private Sub listboxLeague1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listboxLeague1.SelectedIndexChanged
        ' Same bound check as the team lists, so a longer league1 list cannot select past the end
        ' of listBoxLeagues.
        If listboxLeague1.SelectedIndex < listBoxLeagues.Items.Count Then
            listBoxLeagues.SelectedIndex = listboxLeague1.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Writes every league name back where OpenOF reads it: 76-byte windows at
    ''' CInt(3235544 + x * 76.5) for x = 0, 2, 4 …, which is 153 bytes a league.
    ''' </summary>
    Private Sub buttonSaveLeagues_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttonSaveLeagues.Click
        Dim bin As Byte() = File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)
        For j As Integer = 0 To _ListOfLeagues.Count - 1
            ' 153 is 2 * 76.5, so j = 1 writes at 3235697, matching CInt(3235544 + 2 * 76.5).
            SetRecordName(bin, 3235544 + j * 153, 76, _ListOfLeagues(j).LeagueName, 76)
        Next
        File.WriteAllBytes(textBoxPfad_PES2010_OF.Text, bin)
        MessageBox.Show("Leagues saved...", "Done...", MessageBoxButtons.OK)
    End Sub

    ''' <summary>Lists the stadium names of the chosen PES2010.exe.</summary>
    Private Sub OpenToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenToolStripMenuItem1.Click
        Dim dlg As New OpenFileDialog
        dlg.Filter = "Exe-File (PES2010.exe)|PES2010.exe"
        dlg.FileName = "PES2010.exe"
        dlg.Title = "Datei Öffnen"
        ' A cancelled dialog leaves the path and both stadium lists as they were.
        If dlg.ShowDialog() <> DialogResult.OK Then Return
        textBoxPfadEXE.Text = dlg.FileName

        Dim exe As Byte() = File.ReadAllBytes(dlg.FileName)
        ' One buffer is reused for every record; each BlockCopy overwrites all 64 bytes.
        Dim record(StadiumStride - 1) As Byte
        ' Both lists are emptied first so that opening a file again does not append duplicates.
        listBoxStadium.Items.Clear()
        comboBoxHomeStadium.Items.Clear()
        For s As Integer = 0 To StadiumCount - 1
            ' Record s starts at StadiumBase + s * 64, so the last of the 40 records ends at
            ' 5433856.
            Buffer.BlockCopy(exe, StadiumBase + s * StadiumStride, record, 0, StadiumStride)
            Dim stadium As New PESLib.Player.Player(record)
            Dim name As String = New PESLib.Player.PlayerName().Name
            listBoxStadium.Items.Add(name)
            comboBoxHomeStadium.Items.Add(name)
        Next
    End Sub

    Private Sub listBoxStadium_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxStadium.SelectedIndexChanged
        textBoxStadium.Text = listBoxStadium.Text
    End Sub

    Private Sub textBoxStadium_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles textBoxStadium.TextChanged
        KeepSelected(listBoxStadium, textBoxStadium.Text)
    End Sub

    Private Sub checkBoxStadium_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkBoxStadium.CheckedChanged
        ' Stadium renaming is possible only while the box is checked.
        textBoxStadium.Enabled = checkBoxStadium.Checked
    End Sub

    ''' <summary>Writes the listed stadium names back into PES2010.exe.</summary>
    Private Sub ButtonStadium_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonStadium.Click
        Dim exe As Byte() = File.ReadAllBytes(textBoxPfadEXE.Text)
        ' Names are written in list order, slot s to record s, so the list order must match the
        ' file's record order.
        For s As Integer = 0 To listBoxStadium.Items.Count - 1
            SetRecordName(exe, StadiumBase + s * StadiumStride, StadiumStride, listBoxStadium.Items(s).ToString(), StadiumStride)
        Next
        File.WriteAllBytes(textBoxPfadEXE.Text, exe)
        MessageBox.Show("Stadiums saved...", "Done...", MessageBoxButtons.OK)
    End Sub

    Private Sub listBoxHomeStadium_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxHomeStadium.SelectedIndexChanged
        TextBoxHomeStadium.Text = listBoxHomeStadium.Text
    End Sub

    Private Sub comboBoxHomeStadium_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles comboBoxHomeStadium.SelectedIndexChanged
        ' Shows the stadium's position in the combo list (0 to 39), not its name.
        TextBoxHomeStadium.Text = comboBoxHomeStadium.SelectedIndex.ToString()
    End Sub

    ''' <summary>Raises (Button1) or lowers (Button4) the selected chant id by one, within 0–255.</summary>
    Private Sub ChantButtons_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click, Button4.Click
        Dim c As Integer = ListBoxLoadChants.SelectedIndex
        ' Items hold byte values. The sender decides the step: +1 for Button1, -1 for Button4.
        Dim chant As Integer = CInt(ListBoxLoadChants.Items(c)) + If(sender Is Button1, 1, -1)
        ' Clamps before CByte, so 255 + 1 stays 255 and 0 - 1 stays 0 instead of overflowing.
        ListBoxLoadChants.Items(c) = CByte(Math.Min(255, Math.Max(0, chant)))
    End Sub

    ''' <summary>Writes every chant id back into the edit file, one byte at 5204306 + c * 140.</summary>
    Private Sub ButtonRelinkSound_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonRelinkSound.Click, ButtonRelinkSound1.Click
        Dim bin As Byte() = File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)
        For c As Integer = 0 To ListBoxLoadChants.Items.Count - 1
            ' One byte per team at a 140-byte stride; for example, team 1 goes to 5204446.
            bin(5204306 + c * 140) = CByte(ListBoxLoadChants.Items(c))
        Next
        File.WriteAllBytes(textBoxPfad_PES2010_OF.Text, bin)
        MessageBox.Show("Chants saved...", "Done...", MessageBoxButtons.OK)
    End Sub

    Private Sub ButtonChangeColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonChangeColor.Click
        ' Opens the colour editor form without blocking this one.
        FormColor.Show()
    End Sub

    Private Sub Button5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button5.Click
        ' The filter limits the dialog to .bin files, and the chosen path lands in
        ' FilePathTextBox.
        ChooseFile("Bin-File (*.bin)|*.bin", "", FilePathTextBox)
    End Sub

End Class
