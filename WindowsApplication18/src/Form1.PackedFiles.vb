Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>A file in the Temp folder next to the executable, where zlibtool.exe works.</summary>
    Private Function TempPath(ByVal name As String) As String
        Return Application.StartupPath & "/Temp/" & name
    End Function

    ''' <summary>Runs zlibtool.exe in Temp and waits for it: "NAME -d" unpacks, "NAME" packs.</summary>
    Private Sub RunZlibtool(ByVal arguments As String)
        Dim tool As New Process
        tool.StartInfo.WorkingDirectory = TempPath("")
        tool.StartInfo.FileName = "zlibtool.exe"
        tool.StartInfo.Arguments = arguments
        tool.Start()
        tool.WaitForExit()
        tool.Close()
    End Sub

    ''' <summary>Asks for a file and shows its path in the box; Nothing when the dialog is cancelled.</summary>
    Private Function ChooseFile(ByVal filter As String, ByVal name As String, ByVal pathBox As TextBox) As String
        Dim dlg As New OpenFileDialog
        dlg.Filter = filter
        dlg.FileName = name
        dlg.Title = "Datei Öffnen"
        If dlg.ShowDialog() <> DialogResult.OK Then Return Nothing
        pathBox.Text = dlg.FileName
        Return dlg.FileName
    End Function

    ''' <summary>Asks for a packed database file by its name; Nothing when the dialog is cancelled.</summary>
    Private Function ChoosePacked(ByVal name As String, ByVal pathBox As TextBox) As String
        Return ChooseFile("Bin-File (" & name & ")|" & name, name, pathBox)
    End Function

    ''' <summary>Copies a packed file into Temp under its name and unpacks it there into NAME.unzlib.</summary>
    Private Function Unpack(ByVal source As String, ByVal name As String) As Byte()
        For Each leftover In {name, name & ".unzlib"}
            If File.Exists(TempPath(leftover)) Then File.Delete(TempPath(leftover))
        Next
        File.Copy(source, TempPath(name))
        RunZlibtool(name & " -d")
        File.Delete(TempPath(name))
        Return File.ReadAllBytes(TempPath(name & ".unzlib"))
    End Function

    ''' <summary>Packs a file of Temp and puts the result in place of the target file.</summary>
    Private Sub PackInto(ByVal unpacked As String, ByVal target As String)
        RunZlibtool(unpacked)
        File.Delete(target)
        File.Move(TempPath(unpacked & ".zlib"), target)
    End Sub

    ''' <summary>
    ''' Hands a window of the data to PESLib, sets the name at its start and copies the first
    ''' 'back' bytes of the window back, as the relink blocks of Button10_Click do.
    ''' </summary>
    Private Sub SetRecordName(ByVal data As Byte(), ByVal offset As Integer, ByVal size As Integer, ByVal name As String, ByVal back As Integer)
        Dim window(size - 1) As Byte
        Buffer.BlockCopy(data, offset, window, 0, size)
        Dim record As New PESLib.Player.Player(window)
        Dim field As New PESLib.Player.PlayerName
        field.Name = name
        Buffer.BlockCopy(window, 0, data, offset, back)
    End Sub

    ''' <summary>
    ''' The steps of Button10_Click on unnamed_1975.bin, the file named in KitsPathTextBox: each
    ''' checked language writes the selected team's strings into the unpacked file, and the home
    ''' stadium byte goes in before it is packed back over the chosen file.
    ''' </summary>
    Private Sub RelinkKits()
        Dim i As Integer = listBoxTeamList.SelectedIndex
        If i < 0 Then Return
        Dim data As Byte() = Unpack(KitsPathTextBox.Text, "unnamed_1975.bin")
        Dim team As ListOfPlayers = _ListOfPlayers(i)
        Dim languages As CheckBox() = {checkBoxSelectEnglish, checkBoxSelectFrance, checkBoxSelectGerman,
            checkBoxSelectItaly, checkBoxSelectSpain, checkBoxSelectPortugal}
        Dim nameBases As Integer() = {76, 146, 216, 286, 356, 776}
        For language As Integer = 0 To 5
            If languages(language).Checked Then
                SetRecordName(data, 401080 + 126 + i * 148, 148, team.injury, 148)
                SetRecordName(data, 401080 + 122 + i * 148, 148, team.shirtname, 8)
                SetRecordName(data, 401080 + 52 + i * 148, 148, team.name, 148)
                SetRecordName(data, nameBases(language) + i * 1140, 1140, team.name, 1140)
                SetRecordName(data, 1196 + i * 1140, 1140, team.shirtname, 8)
            End If
        Next
        data(1214 + i * 1140) = CByte(TextBoxHomeStadium.Text)
        File.WriteAllBytes(TempPath("unnamed_1975.bin.unzlib"), data)
        PackInto("unnamed_1975.bin.unzlib", KitsPathTextBox.Text)
        File.Delete(TempPath("unnamed_1975.bin.unzlib"))

        TextBoxHomeStadium.Text = ""
        MessageBox.Show("Kit´s relinked !!", "Done...", MessageBoxButtons.OK)
    End Sub

    Private Sub ButtonRelinkKits_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonRelinkKits.Click, ButtonRelinkKits1.Click, ButtonSave1975.Click
        RelinkKits()
    End Sub

    Private Sub ButtonRelinkKitsdt0f_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonRelinkKitsdt0f.Click, ButtonRelinkKitsdt0f1.Click
        ChoosePacked("unnamed_1975.bin", KitsPathTextBox)
    End Sub

    ''' <summary>Unpacks the chosen unnamed_4.bin into Temp/tempd.bin, the file SaveToolStripMenuItem1 edits.</summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenToolStripMenuItem.Click
        Dim source As String = ChoosePacked("unnamed_4.bin", textBoxPfadunnamed_4)
        If source Is Nothing Then Return
        Unpack(source, "unnamed_4.bin")
        If File.Exists(TempPath("tempd.bin")) Then File.Delete(TempPath("tempd.bin"))
        File.Move(TempPath("unnamed_4.bin.unzlib"), TempPath("tempd.bin"))
    End Sub

    ''' <summary>Packs Temp/tempd.bin over the chosen online database file.</summary>
    Private Sub SaveOnlineDB(ByVal name As String, ByVal pathBox As TextBox)
        Dim target As String = ChoosePacked(name, pathBox)
        If target Is Nothing Then Return
        PackInto("tempd.bin", target)
        MessageBox.Show("Online DB saved...", "Done...", MessageBoxButtons.OK)
    End Sub

    Private Sub ButtonSaveOnlineDB_4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonSaveOnlineDB_4.Click
        SaveOnlineDB("unnamed_4.bin", textBoxPfadunnamed_4)
    End Sub

    Private Sub ButtonSaveOnlineDB_1967_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonSaveOnlineDB_1967.Click
        SaveOnlineDB("unnamed_1967.bin", textBoxPfadunnamed_1967)
    End Sub

    ''' <summary>Lists the names of an unpacked balls or boots file: 148-byte records, the name at each start.</summary>
    Private Sub ListNames(ByVal data As Byte(), ByVal ParamArray lists As ListBox())
        For Each list In lists
            list.BeginUpdate()
            list.Items.Clear()
        Next
        Dim record(147) As Byte
        For offset As Integer = 0 To data.Length - 148 Step 148
            Buffer.BlockCopy(data, offset, record, 0, 148)
            Dim item As New PESLib.Player.Player(record)
            Dim name As String = New PESLib.Player.PlayerName().Name
            For Each list In lists
                list.Items.Add(name)
            Next
        Next
        For Each list In lists
            list.EndUpdate()
        Next
    End Sub

    ''' <summary>Writes the list's names into the records and into the unpacked copy in Temp.</summary>
    Private Sub WriteNames(ByVal data As Byte(), ByVal list As ListBox, ByVal unpacked As String)
        For i As Integer = 0 To list.Items.Count - 1
            SetRecordName(data, i * 148, 148, list.Items(i).ToString(), 148)
        Next
        File.WriteAllBytes(TempPath(unpacked), data)
    End Sub

    ''' <summary>
    ''' Picks the same entry in the mirrored list, then shows the picked entry in its box: the box's
    ''' text is written into the selected entry of both lists, so both must be on it first.
    ''' </summary>
    Private Sub ShowName(ByVal list As ListBox, ByVal lists As ListBox(), ByVal boxes As TextBox())
        Dim k As Integer = Array.IndexOf(lists, list)
        lists(1 - k).SelectedIndex = list.SelectedIndex
        boxes(k).Text = list.Text
    End Sub

    ''' <summary>Keeps the selected entry of both mirrored lists, which select the same entry, equal to the box's text.</summary>
    Private Sub KeepName(ByVal box As TextBox, ByVal lists As ListBox())
        For Each list In lists
            KeepSelected(list, box.Text)
        Next
    End Sub

    Private Sub ButtonLoadBalls_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonLoadBalls.Click
        Dim source As String = ChoosePacked("unnamed_1964.bin", BallsPathTextBox)
        If source Is Nothing Then Return
        Balls = Unpack(source, "unnamed_1964.bin")
        ListNames(Balls, listBoxBalls, listBoxBalls1, listBoxBallsdefault)
        labelLoadBalls.Text = "Balls Load succesfully..."
        labelLoadBalls1.Text = labelLoadBalls.Text
    End Sub

    Private Sub ListBoxBalls_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxBalls.SelectedIndexChanged, listBoxBalls1.SelectedIndexChanged
        ShowName(sender, {listBoxBalls, listBoxBalls1}, {textBoxBalls, textBoxBalls1})
    End Sub

    Private Sub TextBoxBalls_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles textBoxBalls.TextChanged, textBoxBalls1.TextChanged
        KeepName(sender, {listBoxBalls, listBoxBalls1})
    End Sub

    Private Sub ButtonSaveBalls_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonSaveBalls.Click, ButtonSaveBalls1.Click
        WriteNames(Balls, listBoxBalls, "unnamed_1964.bin.unzlib")
        MessageBox.Show("Balls saved...", "Done...", MessageBoxButtons.OK)
    End Sub

    Private Sub ButtonSaveBalls1964_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonSaveBalls1964.Click, ButtonSaveBalls19641.Click
        WriteNames(Balls, listBoxBalls, "unnamed_1964.bin.unzlib")
        PackInto("unnamed_1964.bin.unzlib", BallsPathTextBox.Text)
        MessageBox.Show("Balls relinked !!", "Done...", MessageBoxButtons.OK)
    End Sub

    Private Sub ButtonLoadBoots_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonLoadBoots.Click, ButtonLoadBoots1.Click, ButtonLoadBootsNeu.Click
        Dim source As String = ChoosePacked("unnamed_1971.bin", BootsPathTextBox)
        If source Is Nothing Then Return
        Boots = Unpack(source, "unnamed_1971.bin")
        ListNames(Boots, listBoxBoot, listBoxBoot1, listBoxBootDefault)
        labelLoadBoots.Text = "Boots Load succesfully..."
        labelLoadBoots1.Text = labelLoadBoots.Text
    End Sub

    Private Sub ListBoxBoot_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxBoot.SelectedIndexChanged, listBoxBoot1.SelectedIndexChanged
        ShowName(sender, {listBoxBoot, listBoxBoot1}, {textBoxBoots, textBoxBoots1})
    End Sub

    Private Sub TextBoxBoots_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles textBoxBoots.TextChanged, textBoxBoots1.TextChanged
        KeepName(sender, {listBoxBoot, listBoxBoot1})
    End Sub

    Private Sub ButtonSaveBoots_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonSaveBoots.Click, ButtonSaveBoots1.Click
        WriteNames(Boots, listBoxBoot, "unnamed_1971.bin.unzlib")
        MessageBox.Show("Boots saved...", "Done...", MessageBoxButtons.OK)
    End Sub

    Private Sub ButtonSaveBoots1971_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonSaveBoots1971.Click, ButtonSaveBoots19711.Click
        WriteNames(Boots, listBoxBoot, "unnamed_1971.bin.unzlib")
        PackInto("unnamed_1971.bin.unzlib", BootsPathTextBox.Text)
        MessageBox.Show("Boots relinked !!", "Done...", MessageBoxButtons.OK)
    End Sub

End Class
