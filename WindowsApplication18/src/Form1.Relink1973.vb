' Rewrites one team's entries inside a packed binary file that the user picks, working on unpacked
' copies in a Temp folder beside the executable. The selected index of listBoxTeamList drives
' every step: it picks the _ListOfPlayers entry and, multiplied by a record length, the byte
' offset in the file. Two record tables are used: one of 148-byte records based at 401080 plus a
' field offset, and one of 1140-byte records near the start of the file, whose start depends on
' the language. Each language step reads the whole unpacked file into memory, copies a record
' slice out and back, and writes the whole file again, so each step sees the output of the one
' before. The chosen path travels through ChantsPathTextBox to the final delete and move.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works on a copy in the Temp folder under the fixed name unnamed_1973.bin. The copy is
    ''' unpacked with zlibtool.exe, edited once per checked language, given the stadium byte and
    ''' repacked. The result then replaces the chosen file. Every step waits for the previous one,
    ''' because each step reads the file the previous one left behind. With no team selected
    ''' nothing is done.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave1973.Click, ButtonSaveBanner_1973.Click, ButtonSaveChants1973.Click, ButtonSaveChants19731.Click
        ' SelectedIndex is -1 when no team is selected. Returning here, before the dialog opens,
        ' leaves both the temp folder and the chosen file untouched.
        If listBoxTeamList.SelectedIndex < 0 Then Return
        ' Declared here but opened only after all language steps, once the unpacked file holds
        ' their edits, so the stadium byte is written last.
        Dim bw As System.IO.BinaryWriter
        Dim dlg As New OpenFileDialog 'OpenFileDialog-Objekt erstellen

        ' The filter pattern is the exact file name, so the dialog lists only files named
        ' unnamed_1973.bin, in whichever folder the user browses to.
        dlg.Filter = "Bin-File (unnamed_1973.bin)|unnamed_1973.bin"      'Filter
        dlg.FileName = "unnamed_1973.bin"

        dlg.Title = "Datei Öffnen"                           'Titel

        ' Any result other than OK skips the whole body, so a cancelled dialog changes no file and
        ' shows no message.
        If (dlg.ShowDialog() = DialogResult.OK) Then               'Dialog öffnen

            ' Later steps read the target path back from this text box. The text box is
            ' therefore the path that gets deleted, replaced and reopened at the end.
            ChantsPathTextBox.Text = dlg.FileName                        'Pfad in TextBox schreiben

            ' The .unzlib leftover is checked only inside this branch, so it is removed only when
            ' a stale .bin copy was also present. Clearing the .bin is needed because CopyFile
            ' below throws when its target already exists.
            If (My.Computer.FileSystem.FileExists(Application.StartupPath + "/Temp/unnamed_1973.bin") = True) Then

                My.Computer.FileSystem.DeleteFile(Application.StartupPath + "/Temp/unnamed_1973.bin")

                If (My.Computer.FileSystem.FileExists(Application.StartupPath + "/Temp/unnamed_1973.bin.unzlib") = True) Then
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath + "/Temp/unnamed_1973.bin.unzlib")
                End If

            End If

            ' Copies the user's file rather than moving it, so the original stays in place until
            ' the packed result is ready to replace it.
            My.Computer.FileSystem.CopyFile(ChantsPathTextBox.Text, Application.StartupPath + "/Temp/unnamed_1973.bin")

            ' The tool runs in the Temp folder, so the bare file name in Arguments resolves there
            ' and its output lands beside the copy.
            Dim extract As New System.Diagnostics.Process
            extract.StartInfo.WorkingDirectory = Application.StartupPath + "/Temp/"
            extract.StartInfo.FileName = "zlibtool.exe"
            ' The -d switch unpacks. Every later read in this method expects the result under the
            ' name unnamed_1973.bin.unzlib in the same folder.
            extract.StartInfo.Arguments = "unnamed_1973.bin -d"
            extract.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            extract.Start()
            ' Blocks the UI thread until the tool has exited, so the first ReadAllBytes below sees
            ' the finished unpacked file and not a partly written one.
            extract.WaitForExit()
            extract.Close()

            ' playerdata is shared by every step below. Each step assigns it afresh from the file,
            ' so it always holds what the previous step wrote.
            Dim playerdata As Byte()
            Dim writenormalname As Byte()

            ' The Player objects are built from the copied slices. Each step assigns its variable
            ' again, so only the latest slice is held.
            Dim playernewnormalname As PESLib.Player.Player

            Dim writefissaoflag As Byte()

            Dim playernewfissaoflag As PESLib.Player.Player

            Dim writenormalname2 As Byte()

            Dim playerersatznewnormalname As PESLib.Player.Player

            Dim writefissaoflag2 As Byte()

            Dim playerersatznewfissaoflag As PESLib.Player.Player

            Dim writeingame As Byte()
            Dim playerneuingame As PESLib.Player.Player

            Dim i As Integer
            ' Holds the _ListOfPlayers entry at the selected index. The steps read its injury,
            ' shirtname and name fields.
            Dim NewPlayer As ListOfPlayers

            ' English runs five steps: three on the 148-byte table at 401080, then two on the
            ' 1140-byte table, the first at 76 and the second at 1196.
            If checkBoxSelectEnglish.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                ' A VB array bound is the upper index, so New Byte(148) has 149 elements. Only 148
                ' bytes are copied in, so the last element stays zero.
                writenormalname = New Byte(148) {}

                ' The loop runs once, for the selected team only. i serves both as the index into
                ' _ListOfPlayers and as the record number in the file, so the list order must
                ' match the record order.
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    ' _ListOfPlayers must hold an entry at the selected index, or this line throws
                    ' before anything is written for this step.
                    NewPlayer = _ListOfPlayers(i)

                    ' For i = 2 the start is 401080 + 126 + 296 = 401502, and the copy takes bytes
                    ' 401502 to 401649. BlockCopy throws ArgumentException if the file ends before
                    ' that range does.
                    Buffer.BlockCopy(playerdata, 401080 + 126 + ((i) * 148), writenormalname, 0, 148)

                    playernewnormalname = New PESLib.Player.Player(writenormalname)

                    Dim playernewnormalname1 As New PESLib.Player.PlayerName

                    playernewnormalname1.Name = NewPlayer.injury

                    ' Writes the 148 bytes back at the same offset they were read from, so
                    ' playerdata keeps its length.
                    Buffer.BlockCopy(writenormalname, 0, playerdata, 401080 + 126 + ((i) * 148), 148)
                    ' After this increment and the Next step, i is past the upper bound, so the
                    ' loop ends after one pass. Each later For sets i again from SelectedIndex.
                    i += 1
                Next

                ' WriteAllBytes replaces the whole file content with the array. The next step
                ' rereads the file, not the array.
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            ' This step starts four bytes before the previous one, at field offset 122 instead of
            ' 126.
            If checkBoxSelectEnglish.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writefissaoflag = New Byte(148) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    ' For i = 0 the copy starts at 401080 + 122 = 401202 and takes 148 bytes.
                    Buffer.BlockCopy(playerdata, 401080 + 122 + ((i) * 148), writefissaoflag, 0, 148)

                    playernewfissaoflag = New PESLib.Player.Player(writefissaoflag)

                    Dim playernewfissaoflag1 As New PESLib.Player.PlayerName

                    playernewfissaoflag1.Name = NewPlayer.shirtname

                    ' Only the first 8 of the 148 bytes read are copied back, so the file bytes
                    ' from offset + 8 onward keep what the previous step left there.
                    Buffer.BlockCopy(writefissaoflag, 0, playerdata, 401080 + 122 + ((i) * 148), 8)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            ' Field offset 52 in the same 148-byte table as the two steps above.
            If checkBoxSelectEnglish.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writeingame = New Byte(148) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    ' For i = 1 the start is 401080 + 52 + 148 = 401280.
                    Buffer.BlockCopy(playerdata, 401080 + 52 + ((i) * 148), writeingame, 0, 148)

                    playerneuingame = New PESLib.Player.Player(writeingame)

                    Dim playerneuingame1 As New PESLib.Player.PlayerName

                    playerneuingame1.Name = NewPlayer.name

                    Buffer.BlockCopy(writeingame, 0, playerdata, 401080 + 52 + ((i) * 148), 148)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            ' The record length changes here from 148 to 1140 bytes, so both the offsets and the
            ' buffer size change.
            If checkBoxSelectEnglish.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                ' New Byte(1140) has 1141 elements, one more than the 1140 bytes copied.
                writenormalname2 = New Byte(1140) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    ' For English the table starts at 76. For i = 1 the slice covers bytes 1216 to
                    ' 2355.
                    Buffer.BlockCopy(playerdata, 76 + ((i) * 1140), writenormalname2, 0, 1140)

                    playerersatznewnormalname = New PESLib.Player.Player(writenormalname2)

                    Dim playernewnormalname1 As New PESLib.Player.PlayerName

                    playernewnormalname1.Name = NewPlayer.name

                    ' The whole 1140-byte slice goes back to the offset it came from.
                    Buffer.BlockCopy(writenormalname2, 0, playerdata, 76 + ((i) * 1140), 1140)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            ' Every language uses the same start of 1196 for this last step.
            If checkBoxSelectEnglish.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writefissaoflag2 = New Byte(1140) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    ' For i = 0 the slice starts at 1196. For i = 3 it starts at 1196 + 3420 =
                    ' 4616.
                    Buffer.BlockCopy(playerdata, 1196 + ((i) * 1140), writefissaoflag2, 0, 1140)

                    playerersatznewfissaoflag = New PESLib.Player.Player(writefissaoflag2)

                    Dim playernewfissaoflag1 As New PESLib.Player.PlayerName

                    playernewfissaoflag1.Name = NewPlayer.shirtname

                    ' As in the 148-byte table, only the first 8 bytes of the slice are written
                    ' back.
                    Buffer.BlockCopy(writefissaoflag2, 0, playerdata, 1196 + ((i) * 1140), 8)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            ' The three 148-byte steps for France use the same offsets as the English ones. With
            ' both boxes checked, they run on the same bytes a second time.
            If checkBoxSelectFrance.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writenormalname = New Byte(148) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    Buffer.BlockCopy(playerdata, 401080 + 126 + ((i) * 148), writenormalname, 0, 148)

                    playernewnormalname = New PESLib.Player.Player(writenormalname)

                    Dim playernewnormalname1 As New PESLib.Player.PlayerName

                    playernewnormalname1.Name = NewPlayer.injury

                    Buffer.BlockCopy(writenormalname, 0, playerdata, 401080 + 126 + ((i) * 148), 148)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            If checkBoxSelectFrance.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writefissaoflag = New Byte(148) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    Buffer.BlockCopy(playerdata, 401080 + 122 + ((i) * 148), writefissaoflag, 0, 148)

                    playernewfissaoflag = New PESLib.Player.Player(writefissaoflag)

                    Dim playernewfissaoflag1 As New PESLib.Player.PlayerName

                    playernewfissaoflag1.Name = NewPlayer.shirtname

                    Buffer.BlockCopy(writefissaoflag, 0, playerdata, 401080 + 122 + ((i) * 148), 8)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            If checkBoxSelectFrance.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writeingame = New Byte(148) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    Buffer.BlockCopy(playerdata, 401080 + 52 + ((i) * 148), writeingame, 0, 148)

                    playerneuingame = New PESLib.Player.Player(writeingame)

                    Dim playerneuingame1 As New PESLib.Player.PlayerName

                    playerneuingame1.Name = NewPlayer.name

                    Buffer.BlockCopy(writeingame, 0, playerdata, 401080 + 52 + ((i) * 148), 148)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            ' The language-dependent start is the only difference between the languages' steps.
            If checkBoxSelectFrance.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writenormalname2 = New Byte(1140) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    ' France starts 70 bytes after English: 76 + 70 = 146. For i = 1 the slice
                    ' starts at 146 + 1140 = 1286.
                    Buffer.BlockCopy(playerdata, 146 + ((i) * 1140), writenormalname2, 0, 1140)

                    playerersatznewnormalname = New PESLib.Player.Player(writenormalname2)

                    Dim playernewnormalname1 As New PESLib.Player.PlayerName

                    playernewnormalname1.Name = NewPlayer.name

                    Buffer.BlockCopy(writenormalname2, 0, playerdata, 146 + ((i) * 1140), 1140)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            ' Same 1196-based step as for English. Running it again reads the bytes the English
            ' step left behind.
            If checkBoxSelectFrance.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writefissaoflag2 = New Byte(1140) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    Buffer.BlockCopy(playerdata, 1196 + ((i) * 1140), writefissaoflag2, 0, 1140)

                    playerersatznewfissaoflag = New PESLib.Player.Player(writefissaoflag2)

                    Dim playernewfissaoflag1 As New PESLib.Player.PlayerName

                    playernewfissaoflag1.Name = NewPlayer.shirtname

                    Buffer.BlockCopy(writefissaoflag2, 0, playerdata, 1196 + ((i) * 1140), 8)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            ' Germany follows the same five-step pattern. Only its 1140-byte step has its own
            ' start.
            If checkBoxSelectGerman.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writenormalname = New Byte(148) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    Buffer.BlockCopy(playerdata, 401080 + 126 + ((i) * 148), writenormalname, 0, 148)

                    playernewnormalname = New PESLib.Player.Player(writenormalname)

                    Dim playernewnormalname1 As New PESLib.Player.PlayerName

                    playernewnormalname1.Name = NewPlayer.injury

                    Buffer.BlockCopy(writenormalname, 0, playerdata, 401080 + 126 + ((i) * 148), 148)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            If checkBoxSelectGerman.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writefissaoflag = New Byte(148) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    Buffer.BlockCopy(playerdata, 401080 + 122 + ((i) * 148), writefissaoflag, 0, 148)

                    playernewfissaoflag = New PESLib.Player.Player(writefissaoflag)

                    Dim playernewfissaoflag1 As New PESLib.Player.PlayerName

                    playernewfissaoflag1.Name = NewPlayer.shirtname

                    Buffer.BlockCopy(writefissaoflag, 0, playerdata, 401080 + 122 + ((i) * 148), 8)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            If checkBoxSelectGerman.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writeingame = New Byte(148) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    Buffer.BlockCopy(playerdata, 401080 + 52 + ((i) * 148), writeingame, 0, 148)

                    playerneuingame = New PESLib.Player.Player(writeingame)

                    Dim playerneuingame1 As New PESLib.Player.PlayerName

                    playerneuingame1.Name = NewPlayer.name

                    Buffer.BlockCopy(writeingame, 0, playerdata, 401080 + 52 + ((i) * 148), 148)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            If checkBoxSelectGerman.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writenormalname2 = New Byte(1140) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    ' Germany starts at 216, another 70 bytes on from France. For i = 2 the slice
                    ' starts at 216 + 2280 = 2496.
                    Buffer.BlockCopy(playerdata, 216 + ((i) * 1140), writenormalname2, 0, 1140)

                    playerersatznewnormalname = New PESLib.Player.Player(writenormalname2)

                    Dim playernewnormalname1 As New PESLib.Player.PlayerName

                    playernewnormalname1.Name = NewPlayer.name

                    Buffer.BlockCopy(writenormalname2, 0, playerdata, 216 + ((i) * 1140), 1140)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            ' Same shared 1196-based step, applied to the file as the earlier languages left it.
            If checkBoxSelectGerman.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writefissaoflag2 = New Byte(1140) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    Buffer.BlockCopy(playerdata, 1196 + ((i) * 1140), writefissaoflag2, 0, 1140)

                    playerersatznewfissaoflag = New PESLib.Player.Player(writefissaoflag2)

                    Dim playernewfissaoflag1 As New PESLib.Player.PlayerName

                    playernewfissaoflag1.Name = NewPlayer.shirtname

                    Buffer.BlockCopy(writefissaoflag2, 0, playerdata, 1196 + ((i) * 1140), 8)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            ' Italy, again with the shared 148-byte offsets 126, 122 and 52.
            If checkBoxSelectItaly.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writenormalname = New Byte(148) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    Buffer.BlockCopy(playerdata, 401080 + 126 + ((i) * 148), writenormalname, 0, 148)

                    playernewnormalname = New PESLib.Player.Player(writenormalname)

                    Dim playernewnormalname1 As New PESLib.Player.PlayerName

                    playernewnormalname1.Name = NewPlayer.injury

                    Buffer.BlockCopy(writenormalname, 0, playerdata, 401080 + 126 + ((i) * 148), 148)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            If checkBoxSelectItaly.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writefissaoflag = New Byte(148) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    Buffer.BlockCopy(playerdata, 401080 + 122 + ((i) * 148), writefissaoflag, 0, 148)

                    playernewfissaoflag = New PESLib.Player.Player(writefissaoflag)

                    Dim playernewfissaoflag1 As New PESLib.Player.PlayerName

                    playernewfissaoflag1.Name = NewPlayer.shirtname

                    Buffer.BlockCopy(writefissaoflag, 0, playerdata, 401080 + 122 + ((i) * 148), 8)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            If checkBoxSelectItaly.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writeingame = New Byte(148) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    Buffer.BlockCopy(playerdata, 401080 + 52 + ((i) * 148), writeingame, 0, 148)

                    playerneuingame = New PESLib.Player.Player(writeingame)

                    Dim playerneuingame1 As New PESLib.Player.PlayerName

                    playerneuingame1.Name = NewPlayer.name

                    Buffer.BlockCopy(writeingame, 0, playerdata, 401080 + 52 + ((i) * 148), 148)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            If checkBoxSelectItaly.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writenormalname2 = New Byte(1140) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    ' Italy starts at 286. For i = 1 the slice starts at 286 + 1140 = 1426.
                    Buffer.BlockCopy(playerdata, 286 + ((i) * 1140), writenormalname2, 0, 1140)

                    playerersatznewnormalname = New PESLib.Player.Player(writenormalname2)

                    Dim playernewnormalname1 As New PESLib.Player.PlayerName

                    playernewnormalname1.Name = NewPlayer.name

                    Buffer.BlockCopy(writenormalname2, 0, playerdata, 286 + ((i) * 1140), 1140)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            ' The shared 1196-based step, 8 bytes written back.
            If checkBoxSelectItaly.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writefissaoflag2 = New Byte(1140) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    Buffer.BlockCopy(playerdata, 1196 + ((i) * 1140), writefissaoflag2, 0, 1140)

                    playerersatznewfissaoflag = New PESLib.Player.Player(writefissaoflag2)

                    Dim playernewfissaoflag1 As New PESLib.Player.PlayerName

                    playernewfissaoflag1.Name = NewPlayer.shirtname

                    Buffer.BlockCopy(writefissaoflag2, 0, playerdata, 1196 + ((i) * 1140), 8)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            ' Spain, with the same three 148-byte steps as every other language.
            If checkBoxSelectSpain.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writenormalname = New Byte(148) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    Buffer.BlockCopy(playerdata, 401080 + 126 + ((i) * 148), writenormalname, 0, 148)

                    playernewnormalname = New PESLib.Player.Player(writenormalname)

                    Dim playernewnormalname1 As New PESLib.Player.PlayerName

                    playernewnormalname1.Name = NewPlayer.injury

                    Buffer.BlockCopy(writenormalname, 0, playerdata, 401080 + 126 + ((i) * 148), 148)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            If checkBoxSelectSpain.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writefissaoflag = New Byte(148) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    Buffer.BlockCopy(playerdata, 401080 + 122 + ((i) * 148), writefissaoflag, 0, 148)

                    playernewfissaoflag = New PESLib.Player.Player(writefissaoflag)

                    Dim playernewfissaoflag1 As New PESLib.Player.PlayerName

                    playernewfissaoflag1.Name = NewPlayer.shirtname

                    Buffer.BlockCopy(writefissaoflag, 0, playerdata, 401080 + 122 + ((i) * 148), 8)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            If checkBoxSelectSpain.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writeingame = New Byte(148) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    Buffer.BlockCopy(playerdata, 401080 + 52 + ((i) * 148), writeingame, 0, 148)

                    playerneuingame = New PESLib.Player.Player(writeingame)

                    Dim playerneuingame1 As New PESLib.Player.PlayerName

                    playerneuingame1.Name = NewPlayer.name

                    Buffer.BlockCopy(writeingame, 0, playerdata, 401080 + 52 + ((i) * 148), 148)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            If checkBoxSelectSpain.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writenormalname2 = New Byte(1140) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    ' Spain starts at 356, 70 bytes on from Italy. For i = 0 the slice starts at
                    ' 356 itself.
                    Buffer.BlockCopy(playerdata, 356 + ((i) * 1140), writenormalname2, 0, 1140)

                    playerersatznewnormalname = New PESLib.Player.Player(writenormalname2)

                    Dim playernewnormalname1 As New PESLib.Player.PlayerName

                    playernewnormalname1.Name = NewPlayer.name

                    Buffer.BlockCopy(writenormalname2, 0, playerdata, 356 + ((i) * 1140), 1140)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            ' The shared 1196-based step for Spain.
            If checkBoxSelectSpain.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writefissaoflag2 = New Byte(1140) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    Buffer.BlockCopy(playerdata, 1196 + ((i) * 1140), writefissaoflag2, 0, 1140)

                    playerersatznewfissaoflag = New PESLib.Player.Player(writefissaoflag2)

                    Dim playernewfissaoflag1 As New PESLib.Player.PlayerName

                    playernewfissaoflag1.Name = NewPlayer.shirtname

                    Buffer.BlockCopy(writefissaoflag2, 0, playerdata, 1196 + ((i) * 1140), 8)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            ' Portugal is the last language, so its steps see the edits of every language checked
            ' above it.
            If checkBoxSelectPortugal.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writenormalname = New Byte(148) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    Buffer.BlockCopy(playerdata, 401080 + 126 + ((i) * 148), writenormalname, 0, 148)

                    playernewnormalname = New PESLib.Player.Player(writenormalname)

                    Dim playernewnormalname1 As New PESLib.Player.PlayerName

                    playernewnormalname1.Name = NewPlayer.injury

                    Buffer.BlockCopy(writenormalname, 0, playerdata, 401080 + 126 + ((i) * 148), 148)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            If checkBoxSelectPortugal.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writefissaoflag = New Byte(148) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    Buffer.BlockCopy(playerdata, 401080 + 122 + ((i) * 148), writefissaoflag, 0, 148)

                    playernewfissaoflag = New PESLib.Player.Player(writefissaoflag)

                    Dim playernewfissaoflag1 As New PESLib.Player.PlayerName

                    playernewfissaoflag1.Name = NewPlayer.shirtname

                    Buffer.BlockCopy(writefissaoflag, 0, playerdata, 401080 + 122 + ((i) * 148), 8)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            If checkBoxSelectPortugal.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writeingame = New Byte(148) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    Buffer.BlockCopy(playerdata, 401080 + 52 + ((i) * 148), writeingame, 0, 148)

                    playerneuingame = New PESLib.Player.Player(writeingame)

                    Dim playerneuingame1 As New PESLib.Player.PlayerName

                    playerneuingame1.Name = NewPlayer.name

                    Buffer.BlockCopy(writeingame, 0, playerdata, 401080 + 52 + ((i) * 148), 148)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            If checkBoxSelectPortugal.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writenormalname2 = New Byte(1140) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    ' Portugal starts at 776. For i = 1 the slice starts at 776 + 1140 = 1916.
                    Buffer.BlockCopy(playerdata, 776 + ((i) * 1140), writenormalname2, 0, 1140)

                    playerersatznewnormalname = New PESLib.Player.Player(writenormalname2)

                    Dim playernewnormalname1 As New PESLib.Player.PlayerName

                    playernewnormalname1.Name = NewPlayer.name

                    Buffer.BlockCopy(writenormalname2, 0, playerdata, 776 + ((i) * 1140), 1140)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            ' The last record step. After it the file holds the edits of every checked language,
            ' ready for the stadium byte.
            If checkBoxSelectPortugal.Checked = True Then
                playerdata = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib")
                writefissaoflag2 = New Byte(1140) {}

                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    NewPlayer = _ListOfPlayers(i)

                    Buffer.BlockCopy(playerdata, 1196 + ((i) * 1140), writefissaoflag2, 0, 1140)

                    playerersatznewfissaoflag = New PESLib.Player.Player(writefissaoflag2)

                    Dim playernewfissaoflag1 As New PESLib.Player.PlayerName

                    playernewfissaoflag1.Name = NewPlayer.shirtname

                    Buffer.BlockCopy(writefissaoflag2, 0, playerdata, 1196 + ((i) * 1140), 8)
                    i += 1
                Next

                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", playerdata)
            End If

            ' The byte comes from the text box. The team index reuses SelectedIndex, as the steps
            ' above do.
            Dim stadium As Byte
            Dim team As Integer
            ' CByte accepts 0 to 255 and rounds fractions to the nearest even number. An empty
            ' or non-numeric text throws InvalidCastException and a value out of range throws
            ' OverflowException, and either happens before the file is opened or replaced.
            stadium = CByte(TextBoxHomeStadium.Text)

            ' FileMode.Open requires the file to exist and writes over bytes in place without
            ' changing the file length. The file is the unpacked copy, before it is packed again.
            bw = New System.IO.BinaryWriter(File.Open(Application.StartupPath & "\Temp\unnamed_1973.bin.unzlib", FileMode.Open))

            ' Runs once, for the selected team.
            For team = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex

                ' For team = 2 the position is 1214 + 2 * 1140 = 3494. A position past the end of
                ' the file extends the file when the byte is written.
                bw.BaseStream.Position = 1214 + (team * 1140)

                ' Write(Byte) writes exactly one byte. Position 1214 is 18 bytes into the
                ' 1196-based slice of the same team, so this byte is written after those steps
                ' have written theirs.
                bw.Write(stadium)

            Next team

            ' Closing flushes the writer and releases the file. The packing tool started next must
            ' be able to open the file and must see the stadium byte.
            bw.Close()

            Dim compress As New System.Diagnostics.Process
            compress.StartInfo.WorkingDirectory = Application.StartupPath + "/Temp/"
            compress.StartInfo.FileName = "zlibtool.exe"
            ' Without -d the tool packs. Its output is read back as unnamed_1973.bin.unzlib.zlib
            ' in the rename below.
            compress.StartInfo.Arguments = "unnamed_1973.bin.unzlib"
            compress.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            compress.Start()
            ' The wait keeps the delete and rename below from running before the packed file
            ' exists.
            compress.WaitForExit()
            compress.Close()

            ' Removes the unpacked-from copy so that its name is free for the rename that follows.
            My.Computer.FileSystem.DeleteFile(Application.StartupPath + "/Temp/unnamed_1973.bin")

            ' The unpacked working file is no longer needed once the packed output exists.
            My.Computer.FileSystem.DeleteFile(Application.StartupPath + "/Temp/unnamed_1973.bin.unzlib")

            ' RenameFile takes a bare new name, not a path, and keeps the file in the Temp folder.
            ' It would throw if the name were still taken, which the delete above prevents.
            My.Computer.FileSystem.RenameFile(Application.StartupPath + "/Temp/unnamed_1973.bin.unzlib.zlib", "unnamed_1973.bin")

            ' From here until the move completes, the chosen path has no file. If the move throws,
            ' only the packed copy in Temp remains.
            My.Computer.FileSystem.DeleteFile(ChantsPathTextBox.Text)

            ' MoveFile without overwrite throws when the destination exists, which is why the
            ' target was deleted just before.
            My.Computer.FileSystem.MoveFile(Application.StartupPath + "/Temp/unnamed_1973.bin", ChantsPathTextBox.Text)

            ' Clearing the value means the next click needs a new stadium number. Otherwise CByte
            ' fails on the empty text before the temp file is opened for writing.
            TextBoxHomeStadium.Text = ""

            ' Shown only when every step above has returned without throwing.
            MessageBox.Show("Team´s relinked !!", "Done...", MessageBoxButtons.OK)

        End If

    End Sub

End Class
