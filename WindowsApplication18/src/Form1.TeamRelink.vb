Imports System.Drawing.Imaging
Imports System.IO
Imports PES2008Lib
Imports PesFileLib
Imports System.Security.Cryptography
Imports PESLib
Imports PESlibPes2010

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Processes the selected team's records in unnamed_11.bin for each checked language. The steps
    ''' run in a fixed order: copy the file to Temp, decompress it with zlibtool, run the
    ''' per-language blocks on the .unzlib file, write the home stadium byte into it, recompress
    ''' it, then replace the user's file. With no team selected nothing is done.
    ''' </summary>
    Private Sub ButtonSaveTeamDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveTeamDB.Click, ButtonSaveBanner_11.Click
        ' SelectedIndex is -1 when no row is selected. Returning here keeps -1 out of every offset
        ' formula below. With -1 the first block would start reading at 401206 - 148 = 401058, the
        ' window just before team 0's, and _ListOfPlayers would be asked for a negative index.
        If listBoxTeamList.SelectedIndex < 0 Then Return


        'Open File | Browse Dialog only show bin files
        Dim OpenFileDialog1 As New OpenFileDialog
        ' The filter matches only files with this exact name, so no other file can be picked here.
        OpenFileDialog1.Filter = "Bin-File (unnamed_11.bin)|unnamed_11.bin"
        ' Presetting the name opens the dialog with unnamed_11.bin already typed in, so the user
        ' only has to move to the right folder.
        OpenFileDialog1.FileName = "unnamed_11.bin"
        ' The title is only the dialog caption and has no effect on which file the dialog accepts.
        OpenFileDialog1.Title = "Datei Öffnen"

        ' All work sits inside this branch. Cancelling the dialog leaves both the Temp folder and
        ' the user's file untouched.
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Later steps read the path back from this text box. It serves as the copy source at
            ' the start and as the target that is replaced at the end.
            TextBoxTeamPath.Text = OpenFileDialog1.FileName

            ' CopyFile below does not overwrite by default and throws if the destination exists. A
            ' copy left in Temp by an earlier run is therefore removed first.
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_11.bin") Then
                ' werden die Daten aus der Datei unnamed_11.bin gelöscht
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_11.bin")

                ' Because this check is nested, a leftover .unzlib file is removed only when the
                ' temp .bin was also present.
                If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_11.bin.unzlib") Then
                    ' When this delete runs, no stale .unzlib from an earlier run is left in Temp.
                    ' If the tool then produced no new output, the first block's read fails rather
                    ' than quietly working on old data.
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_11.bin.unzlib")
                End If
            End If

            'copy to temp file
            My.Computer.FileSystem.CopyFile(TextBoxTeamPath.Text, Application.StartupPath & "/Temp/unnamed_11.bin")

            '=============================================
            'now start cmd to zlib the file into unzlib
            Dim extract As New Process
            ' wenn der dos befehl in einem bestimmten Verzeichniss ausgeführt
            ' werden soll kann dies so angegeben werden.
            extract.StartInfo.WorkingDirectory = Application.StartupPath & "/Temp/"
            ' The tool is named without a folder. If it cannot be started, Start throws before
            ' anything is written. The copied unnamed_11.bin stays in Temp, the user's file is
            ' unchanged, and the next click deletes that copy first.
            extract.StartInfo.FileName = "zlibtool.exe"
            ' The -d switch decompresses. All following blocks read the result from Temp under the
            ' name unnamed_11.bin.unzlib, so the tool must produce exactly that name.
            extract.StartInfo.Arguments = "unnamed_11.bin -d"
            ' With the Normal style the tool's console window stays visible while it runs. The
            ' form blocks in WaitForExit during that time, so it does not repaint until the tool
            ' ends.
            extract.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            ' The exit code is never read. Whether decompression worked shows only when the first
            ' block finds, or fails to find, unnamed_11.bin.unzlib.
            extract.Start()
            ' das Programm wartet bis das Kommando beendet worden ist.
            extract.WaitForExit()
            ' erst dann wird hier weitergemacht
            extract.Close()

            '===============================================================================
            '===============================================================================
            '===============================================================================

            'now do some work with base vb.net and hex ;-)


            If checkBoxSelectEnglish.Checked = True Then

                ' Each language block declares its own i, buffers and locals inside its If, so the
                ' same names can be reused block after block. Nothing carries over from one block
                ' to the next except the .unzlib file on disk.
                Dim i As Integer

                ' Each block rereads the decompressed file and writes it back whole. The blocks
                ' therefore run in source order, and each sees what the one before it saved. This
                ' read throws if the tool produced no .unzlib file.
                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                ' The bound 0 To 148 gives 149 elements. The copy fills only the first 148, so the
                ' last byte stays zero.
                Dim _byteCopyArray(0 To 148) As Byte
                ' The start and end bounds are the same, so the body runs once, for the selected
                ' team only.
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    ' One index addresses both _ListOfPlayers and the record offset in the file.
                    ' The list order must therefore match the record order in the table.
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' Records in this table are 148 bytes apart, counted from 401206. For team 3
                    ' the read starts at 401206 + 3 * 148 = 401650.
                    Buffer.BlockCopy(_byteArray, 401206 + (i * 148), _byteCopyArray, 0, 148)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim BirthPlace As New PESLib.Player.PlayerName

                    BirthPlace.Name = item.injury


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 401206 + (i * 148), 148)
                    ' The loop still makes only one pass. This increment and the one from Next
                    ' both move i past the end bound, which equals the start bound.
                    i += 1
                Next
                ' The whole array overwrites the .unzlib file, so the next block and the
                ' compression step both start from these bytes.
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If

            '==================================================================================================================
            '==================================================================================================================

            If checkBoxSelectEnglish.Checked = True Then

                ' The second English block works on the 148-stride table at 401202. Like every
                ' block after the first, it starts from the bytes the previous block has just
                ' saved.
                Dim i As Integer

                ' Reading the file again, instead of reusing the first block's array, is what lets
                ' this block see that block's write-back. The two windows share bytes 401206 to
                ' 401209 (plus 148 times the index), and this block's 8-byte write replaces
                ' exactly those 4 bytes plus the 4 before them.
                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                ' The buffer holds the full 148-byte window, although only its first 8 bytes are
                ' written back below.
                Dim _byteCopyArray(0 To 148) As Byte
                ' This block returns only the first 8 bytes of the 148-byte window, at the offset
                ' it read from. The rest of that window in the file keeps what the previous block
                ' saved.
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    ' _ListOfPlayers is indexed with the list-box position, so it must hold at
                    ' least SelectedIndex + 1 entries. Otherwise this line throws after the temp
                    ' file has already been unpacked, and the user's file stays as it was.
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' This window starts 4 bytes before the one at 401206, so the two overlap by
                    ' 144 bytes. For team 3 the read starts at 401202 + 3 * 148 = 401646.
                    Buffer.BlockCopy(_byteArray, 401202 + (i * 148), _byteCopyArray, 0, 148)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim shortName As New PESLib.Player.PlayerName

                    shortName.Name = item.shirtname


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 401202 + (i * 148), 8)
                    ' With SelectedIndex 3 the body runs with i = 3. This line sets i to 4 and
                    ' Next raises it to 5. Because 5 is past the end bound 3, the loop stops.
                    i += 1
                Next
                ' The 8 changed bytes are saved along with the rest of the array, so the whole
                ' .unzlib file is rewritten even for this small change.
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If


            '===========================================================================
            '===========================================================================
            '===========================================================================


            If checkBoxSelectEnglish.Checked = True Then

                ' The third English block uses a 148-byte window that starts 74 bytes, half a
                ' stride, before the first block's window.
                Dim i As Integer

                ' For team i this window covers 401132 + 148i to 401279 + 148i. Its first 74 bytes
                ' are the last 74 of team i - 1's 401206 window, and its last 74 are the first 74
                ' of team i's own. Its write-back therefore reaches bytes that belong to two
                ' records of the first block.
                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim _byteCopyArray(0 To 148) As Byte
                ' For team 0 the window is bytes 401132 to 401279, and the whole range goes back
                ' to the file after the body.
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' 401132 is 74 bytes before 401206, half of the 148-byte stride. For team 3
                    ' the read starts at 401132 + 444 = 401576.
                    Buffer.BlockCopy(_byteArray, 401132 + (i * 148), _byteCopyArray, 0, 148)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim teamName As New PESLib.Player.PlayerName

                    teamName.Name = item.name


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 401132 + (i * 148), 148)
                    i += 1
                Next
                ' After this save the English blocks move to the 1140-stride table near the start
                ' of the file. Each of those blocks again reads the file fresh.
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If

            '===========================================================================
            '===========================================================================
            '===========================================================================


            If checkBoxSelectEnglish.Checked = True Then

                ' The fourth English block switches to the table with a 1140-byte stride.
                Dim i As Integer

                ' The read below needs the file to be at least 76 + 1140 * (index + 1) bytes long;
                ' for team 2 that is 3496. A shorter file makes BlockCopy throw an
                ' ArgumentException before this block saves anything.
                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                ' The bound 0 To 1140 gives 1141 elements, of which the copy fills 1140.
                Dim _byteCopyArray(0 To 1140) As Byte
                ' For team 0 this window is bytes 76 to 1215. It includes offset 1214, where the
                ' home stadium byte is written near the end of the method.
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' This table has a stride of 1140 bytes. The English window starts at 76.
                    ' France, German, Italy and Spain use 146, 216, 286 and 356, each 70 bytes
                    ' further on. For team 2 the English read starts at 76 + 2 * 1140 = 2356.
                    Buffer.BlockCopy(_byteArray, 76 + (i * 1140), _byteCopyArray, 0, 1140)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim teamName As New PESLib.Player.PlayerName

                    teamName.Name = item.name


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 76 + (i * 1140), 1140)
                    i += 1
                Next
                ' This whole-window save covers offset 1214 + 1140 * index. The stadium byte must
                ' therefore be written after it; written earlier, this save would put back
                ' whatever byte its buffer held at that spot.
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If


            '===========================================================================
            '===========================================================================
            '===========================================================================

            If checkBoxSelectEnglish.Checked = True Then

                ' The fifth English block uses the window at 1196, which is shared by every
                ' language.
                Dim i As Integer

                ' For team 0 the window runs from 1196 to 2335, past the end of team 0's English
                ' window at 1215 and into team 1's, which starts at 1216. Only bytes 1196 to 1203
                ' are written back, and those still lie inside team 0's English window.
                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim _byteCopyArray(0 To 1140) As Byte
                ' Only the first 8 bytes of this 1140-byte window go back to the file, at the same
                ' offset they were read from.
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    ' The read still needs 1196 + 1140 * (index + 1) bytes in the file, although
                    ' only 8 are kept; for team 2 that is 4616.
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' The window at 1196 is the same for every language, so each checked language
                    ' repeats this block on the same bytes. For team 2 the read starts at 1196 +
                    ' 2280 = 3476.
                    Buffer.BlockCopy(_byteArray, 1196 + (i * 1140), _byteCopyArray, 0, 1140)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim shortName As New PESLib.Player.PlayerName

                    shortName.Name = item.shirtname


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 1196 + (i * 1140), 8)
                    i += 1
                Next
                ' After this save the English blocks are done. With only English checked, the next
                ' access to the file is the stadium write.
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If


            '==================================================================================================================
            '==================================================================================================================

            If checkBoxSelectFrance.Checked = True Then

                ' The France blocks repeat the English sequence. With both boxes checked, the
                ' 148-stride windows are read and written a second time, starting from the bytes
                ' the English blocks left.
                Dim i As Integer

                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim _byteCopyArray(0 To 148) As Byte
                ' For team 1 this window is bytes 401354 to 401501.
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' Every language's first three blocks use the same offsets: 401206, 401202 and
                    ' 401132. Only the window in the 1140-stride table differs per language.
                    ' Checking several languages repeats these same reads and writes once per
                    ' language.
                    Buffer.BlockCopy(_byteArray, 401206 + (i * 148), _byteCopyArray, 0, 148)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim BirthPlace As New PESLib.Player.PlayerName

                    BirthPlace.Name = item.injury


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 401206 + (i * 148), 148)
                    i += 1
                Next
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If

            '==================================================================================================================
            '==================================================================================================================

            If checkBoxSelectFrance.Checked = True Then

                Dim i As Integer

                ' A fresh read again, so this block starts from the bytes the France block above
                ' just saved.
                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim _byteCopyArray(0 To 148) As Byte
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' For team 1 the 8 bytes written back below are 401350 to 401357.
                    Buffer.BlockCopy(_byteArray, 401202 + (i * 148), _byteCopyArray, 0, 148)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim shortName As New PESLib.Player.PlayerName

                    shortName.Name = item.shirtname


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 401202 + (i * 148), 8)
                    i += 1
                Next
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If

            '===========================================================================
            '===========================================================================
            '===========================================================================


            If checkBoxSelectFrance.Checked = True Then

                Dim i As Integer

                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim _byteCopyArray(0 To 148) As Byte
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' For team 1 this window runs from 401280 to 401427, which takes in the second
                    ' half of team 0's 401206 window.
                    Buffer.BlockCopy(_byteArray, 401132 + (i * 148), _byteCopyArray, 0, 148)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim teamName As New PESLib.Player.PlayerName

                    teamName.Name = item.name


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 401132 + (i * 148), 148)
                    i += 1
                Next
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If

            '===========================================================================
            '===========================================================================
            '===========================================================================


            If checkBoxSelectFrance.Checked = True Then

                ' The France 1140 window overlaps the English one by 1070 bytes. For team 0,
                ' English covers 76 to 1215 and France 146 to 1285. The shared range is 146 to
                ' 1215, and this block's save replaces whatever the English block left there.
                Dim i As Integer

                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim _byteCopyArray(0 To 1140) As Byte
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    ' This read needs 146 + 1140 * (index + 1) bytes in the file; for team 2 that
                    ' is 3566.
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' The France window starts at 146 + i * 1140. For team 2 that is 146 + 2280 =
                    ' 2426.
                    Buffer.BlockCopy(_byteArray, 146 + (i * 1140), _byteCopyArray, 0, 1140)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim teamName As New PESLib.Player.PlayerName

                    teamName.Name = item.name


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 146 + (i * 1140), 1140)
                    i += 1
                Next
                ' For team 0 the France window ends at 1285, so this save also covers the stadium
                ' offset 1214.
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If


            '===========================================================================
            '===========================================================================

            If checkBoxSelectFrance.Checked = True Then

                ' The France fifth block reads the same 1196 window as English. Its bytes 1196 to
                ' 1203 lie inside the France window saved just above (146 to 1285), so this block
                ' sees that save's bytes there.
                Dim i As Integer

                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim _byteCopyArray(0 To 1140) As Byte
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' Only the first 8 bytes of this window return to the file. For team 1 they
                    ' are 2336 to 2343.
                    Buffer.BlockCopy(_byteArray, 1196 + (i * 1140), _byteCopyArray, 0, 1140)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim shortName As New PESLib.Player.PlayerName

                    shortName.Name = item.shirtname


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 1196 + (i * 1140), 8)
                    i += 1
                Next
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If

            '==================================================================================================================
            '==================================================================================================================

            If checkBoxSelectGerman.Checked = True Then

                ' The German blocks follow the same five steps at the same 148-stride offsets as
                ' English and France.
                Dim i As Integer

                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim _byteCopyArray(0 To 148) As Byte
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' For team 4 this window is bytes 401798 to 401945.
                    Buffer.BlockCopy(_byteArray, 401206 + (i * 148), _byteCopyArray, 0, 148)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim BirthPlace As New PESLib.Player.PlayerName

                    BirthPlace.Name = item.injury


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 401206 + (i * 148), 148)
                    i += 1
                Next
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If

            '==================================================================================================================
            '==================================================================================================================

            If checkBoxSelectGerman.Checked = True Then

                Dim i As Integer

                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim _byteCopyArray(0 To 148) As Byte
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' For team 4 the 8 bytes written back are 401794 to 401801. They straddle the
                    ' start of that team's 401206 window.
                    Buffer.BlockCopy(_byteArray, 401202 + (i * 148), _byteCopyArray, 0, 148)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim shortName As New PESLib.Player.PlayerName

                    shortName.Name = item.shirtname


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 401202 + (i * 148), 8)
                    i += 1
                Next
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If

            '===========================================================================
            '===========================================================================
            '===========================================================================


            If checkBoxSelectGerman.Checked = True Then

                Dim i As Integer

                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim _byteCopyArray(0 To 148) As Byte
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' For team 4 this window is 401724 to 401871.
                    Buffer.BlockCopy(_byteArray, 401132 + (i * 148), _byteCopyArray, 0, 148)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim teamName As New PESLib.Player.PlayerName

                    teamName.Name = item.name


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 401132 + (i * 148), 148)
                    i += 1
                Next
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If

            '===========================================================================
            '===========================================================================
            '===========================================================================


            If checkBoxSelectGerman.Checked = True Then

                Dim i As Integer

                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                ' For team 0 the German window is 216 to 1355. It overlaps France's 146 to 1285 by
                ' 1070 bytes, the same overlap as between any two languages 70 bytes apart.
                Dim _byteCopyArray(0 To 1140) As Byte
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' The German window starts at 216 + i * 1140. For team 2 that is 216 + 2280 =
                    ' 2496.
                    Buffer.BlockCopy(_byteArray, 216 + (i * 1140), _byteCopyArray, 0, 1140)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim teamName As New PESLib.Player.PlayerName

                    teamName.Name = item.name


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 216 + (i * 1140), 1140)
                    i += 1
                Next
                ' The German save covers offset 1214 + 1140 * index as well, since 216 <= 1214 <=
                ' 1355 for team 0.
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If


            '===========================================================================
            '===========================================================================

            If checkBoxSelectGerman.Checked = True Then

                Dim i As Integer

                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim _byteCopyArray(0 To 1140) As Byte
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' For team 4 the read covers 5756 to 6895, and the 8 bytes written back are
                    ' 5756 to 5763.
                    Buffer.BlockCopy(_byteArray, 1196 + (i * 1140), _byteCopyArray, 0, 1140)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim shortName As New PESLib.Player.PlayerName

                    shortName.Name = item.shirtname


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 1196 + (i * 1140), 8)
                    i += 1
                Next
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If

            '==================================================================================================================
            '==================================================================================================================


            If checkBoxSelectItaly.Checked = True Then

                ' The Italy blocks again start from whatever the checked languages before them
                ' left in the .unzlib file.
                Dim i As Integer

                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim _byteCopyArray(0 To 148) As Byte
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' With all six languages checked, this first-table window is read and written
                    ' six times in a row, once per language. Each pass starts from the previous
                    ' pass's bytes.
                    Buffer.BlockCopy(_byteArray, 401206 + (i * 148), _byteCopyArray, 0, 148)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim BirthPlace As New PESLib.Player.PlayerName

                    BirthPlace.Name = item.injury


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 401206 + (i * 148), 148)
                    i += 1
                Next
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If

            '==================================================================================================================
            '==================================================================================================================

            If checkBoxSelectItaly.Checked = True Then

                Dim i As Integer

                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim _byteCopyArray(0 To 148) As Byte
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' For team 10 the 8 bytes written back are 402682 to 402689.
                    Buffer.BlockCopy(_byteArray, 401202 + (i * 148), _byteCopyArray, 0, 148)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim shortName As New PESLib.Player.PlayerName

                    shortName.Name = item.shirtname


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 401202 + (i * 148), 8)
                    i += 1
                Next
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If

            '===========================================================================
            '===========================================================================
            '===========================================================================


            If checkBoxSelectItaly.Checked = True Then

                Dim i As Integer

                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim _byteCopyArray(0 To 148) As Byte
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' For team 10 this window is 402612 to 402759.
                    Buffer.BlockCopy(_byteArray, 401132 + (i * 148), _byteCopyArray, 0, 148)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim teamName As New PESLib.Player.PlayerName

                    teamName.Name = item.name


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 401132 + (i * 148), 148)
                    i += 1
                Next
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If

            '===========================================================================
            '===========================================================================
            '===========================================================================


            If checkBoxSelectItaly.Checked = True Then

                Dim i As Integer

                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                ' For team 0 the Italy window is 286 to 1425. It overlaps German's 216 to 1355 by
                ' 1070 bytes and English's 76 to 1215 by 930 bytes.
                Dim _byteCopyArray(0 To 1140) As Byte
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' The Italy window starts at 286 + i * 1140. For team 2 that is 286 + 2280 =
                    ' 2566.
                    Buffer.BlockCopy(_byteArray, 286 + (i * 1140), _byteCopyArray, 0, 1140)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim teamName As New PESLib.Player.PlayerName

                    teamName.Name = item.name


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 286 + (i * 1140), 1140)
                    i += 1
                Next
                ' The Italy window still holds the stadium offset, since 286 <= 1214 <= 1425 for
                ' team 0.
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If


            '===========================================================================
            '===========================================================================

            If checkBoxSelectItaly.Checked = True Then

                Dim i As Integer

                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim _byteCopyArray(0 To 1140) As Byte
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' The 8-byte write below lands at 1196 + 1140 * index; for team 10 that is
                    ' 12596 to 12603.
                    Buffer.BlockCopy(_byteArray, 1196 + (i * 1140), _byteCopyArray, 0, 1140)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim shortName As New PESLib.Player.PlayerName

                    shortName.Name = item.shirtname


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 1196 + (i * 1140), 8)
                    i += 1
                Next
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If

            '==================================================================================================================
            '==================================================================================================================


            If checkBoxSelectSpain.Checked = True Then

                ' The Spain blocks follow the same pattern, with the same 148-stride offsets as
                ' every other language.
                Dim i As Integer

                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim _byteCopyArray(0 To 148) As Byte
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' For team 7 this window is 402242 to 402389.
                    Buffer.BlockCopy(_byteArray, 401206 + (i * 148), _byteCopyArray, 0, 148)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim BirthPlace As New PESLib.Player.PlayerName

                    BirthPlace.Name = item.injury


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 401206 + (i * 148), 148)
                    i += 1
                Next
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If

            '==================================================================================================================
            '==================================================================================================================

            If checkBoxSelectSpain.Checked = True Then

                Dim i As Integer

                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim _byteCopyArray(0 To 148) As Byte
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' For team 7 the 8 bytes written back are 402238 to 402245.
                    Buffer.BlockCopy(_byteArray, 401202 + (i * 148), _byteCopyArray, 0, 148)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim shortName As New PESLib.Player.PlayerName

                    shortName.Name = item.shirtname


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 401202 + (i * 148), 8)
                    i += 1
                Next
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If

            '===========================================================================
            '===========================================================================
            '===========================================================================


            If checkBoxSelectSpain.Checked = True Then

                Dim i As Integer

                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim _byteCopyArray(0 To 148) As Byte
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' For team 7 this window is 402168 to 402315.
                    Buffer.BlockCopy(_byteArray, 401132 + (i * 148), _byteCopyArray, 0, 148)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim teamName As New PESLib.Player.PlayerName

                    teamName.Name = item.name


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 401132 + (i * 148), 148)
                    i += 1
                Next
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If


            ' This is the last block that follows the 70-byte step: 356 = 76 + 4 * 70.
            If checkBoxSelectSpain.Checked = True Then

                Dim i As Integer

                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                ' For team 0 the Spain window is 356 to 1495. It overlaps Italy's 286 to 1425 by
                ' 1070 bytes.
                Dim _byteCopyArray(0 To 1140) As Byte
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' The Spain window starts at 356 + i * 1140. For team 2 that is 356 + 2280 =
                    ' 2636.
                    Buffer.BlockCopy(_byteArray, 356 + (i * 1140), _byteCopyArray, 0, 1140)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim teamName As New PESLib.Player.PlayerName

                    teamName.Name = item.name


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 356 + (i * 1140), 1140)
                    i += 1
                Next
                ' This save covers offset 1214 too, since 356 <= 1214 <= 1495 for team 0.
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If
            '===========================================================================
            '===========================================================================

            If checkBoxSelectSpain.Checked = True Then

                Dim i As Integer

                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim _byteCopyArray(0 To 1140) As Byte
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' For team 0, bytes 1196 to 1203 lie inside Spain's window 356 to 1495, so
                    ' this block reads the bytes that save just wrote there.
                    Buffer.BlockCopy(_byteArray, 1196 + (i * 1140), _byteCopyArray, 0, 1140)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim shortName As New PESLib.Player.PlayerName

                    shortName.Name = item.shirtname


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 1196 + (i * 1140), 8)
                    i += 1
                Next
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If
            '==================================================================================================================
            '==================================================================================================================

            If checkBoxSelectPortugal.Checked = True Then

                ' Portugal is the last language processed. When its box is checked, its
                ' write-backs are the final ones for these windows before the stadium byte and
                ' compression.
                Dim i As Integer

                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim _byteCopyArray(0 To 148) As Byte
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' For team 2 this window is 401502 to 401649.
                    Buffer.BlockCopy(_byteArray, 401206 + (i * 148), _byteCopyArray, 0, 148)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim BirthPlace As New PESLib.Player.PlayerName

                    BirthPlace.Name = item.injury


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 401206 + (i * 148), 148)
                    i += 1
                Next
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If

            '==================================================================================================================
            '==================================================================================================================

            If checkBoxSelectPortugal.Checked = True Then

                Dim i As Integer

                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim _byteCopyArray(0 To 148) As Byte
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' For team 2 the 8 bytes written back are 401498 to 401505.
                    Buffer.BlockCopy(_byteArray, 401202 + (i * 148), _byteCopyArray, 0, 148)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim shortName As New PESLib.Player.PlayerName

                    shortName.Name = item.shirtname


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 401202 + (i * 148), 8)
                    i += 1
                Next
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If

            '===========================================================================
            '===========================================================================
            '===========================================================================


            If checkBoxSelectPortugal.Checked = True Then

                Dim i As Integer

                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim _byteCopyArray(0 To 148) As Byte
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' For team 2 this window is 401428 to 401575.
                    Buffer.BlockCopy(_byteArray, 401132 + (i * 148), _byteCopyArray, 0, 148)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim teamName As New PESLib.Player.PlayerName

                    teamName.Name = item.name


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 401132 + (i * 148), 148)
                    i += 1
                Next
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If

            '===========================================================================
            '===========================================================================
            '===========================================================================


            If checkBoxSelectPortugal.Checked = True Then

                Dim i As Integer

                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                ' For team 0 the Portugal window is 776 to 1915. It overlaps Spain's 356 to 1495
                ' by 720 bytes and team 0's 1196 window by bytes 1196 to 1915.
                Dim _byteCopyArray(0 To 1140) As Byte
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' The Portugal window starts at 776, which is off the 70-byte step that the
                    ' other languages follow (the next step after Spain's 356 would be 426). For
                    ' team 2 the read starts at 776 + 2280 = 3056.
                    Buffer.BlockCopy(_byteArray, 776 + (i * 1140), _byteCopyArray, 0, 1140)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim teamName As New PESLib.Player.PlayerName

                    teamName.Name = item.name


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 776 + (i * 1140), 1140)
                    i += 1
                Next
                ' Portugal's save also covers the stadium offset, since 776 <= 1214 <= 1915 for
                ' team 0.
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If


            '===========================================================================
            '===========================================================================

            If checkBoxSelectPortugal.Checked = True Then

                Dim i As Integer

                Dim _byteArray() As Byte = File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim _byteCopyArray(0 To 1140) As Byte
                For i = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                    Dim item As ListOfPlayers = _ListOfPlayers(i)
                    ' This read needs 1196 + 1140 * (index + 1) bytes, the same as in every
                    ' language's fifth block, because this offset does not change with the
                    ' language.
                    Buffer.BlockCopy(_byteArray, 1196 + (i * 1140), _byteCopyArray, 0, 1140)

                    '//////////////////////////////////////////////////////////////

                    Dim record As Player.Player = New Player.Player(_byteCopyArray)

                    Dim shortName As New PESLib.Player.PlayerName

                    shortName.Name = item.shirtname


                    '//////////////////////////////////////////////////////////////

                    Buffer.BlockCopy(_byteCopyArray, 0, _byteArray, 1196 + (i * 1140), 8)
                    i += 1
                Next
                ' This is the last save before the stadium write. The last checked language to run
                ' decides every byte of these windows except the stadium byte written next.
                File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", _byteArray)
            End If

            '===================================
            '===================================

            Dim bw As BinaryWriter

            Dim team As Integer
            ' The text box is parsed once into this byte before the file is opened, so a bad entry
            ' stops the method while nothing is open.
            Dim stadium As Byte
            ' CByte accepts whole numbers from 0 to 255. Empty or non-numeric text throws
            ' InvalidCastException and larger values throw OverflowException, both before the
            ' file is opened and before the chosen file is replaced.
            stadium = CByte(TextBoxHomeStadium.Text)
            ' This opens the unpacked file, before it is packed again. FileMode.Open requires it
            ' to exist and keeps its length, so the write below replaces exactly one byte.
            bw = New BinaryWriter(File.Open(Application.StartupPath & "/Temp/unnamed_11.bin.unzlib", FileMode.Open))

            ' Unlike the language blocks, this loop has no extra increment, so it makes one
            ' ordinary pass for the selected team.
            For team = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
                ' The home stadium byte sits at 1214 + index * 1140 from the start of the unpacked
                ' data. For team 5 that is 1214 + 5700 = 6914. 1214 is 18 bytes past the 1196
                ' window used in the blocks above.
                bw.BaseStream.Position = 1214 + (team * 1140)
                ' Write(Byte) puts exactly one byte at the set position and moves the position on
                ' by one. If the position lies past the end of the file, the FileStream lengthens
                ' the file instead of throwing. Any checked language's 1196 block has already
                ' needed a longer file than that.
                bw.Write(stadium)
            Next
            ' Close flushes the written byte and releases the file handle.
            bw.Close()

            'now start to zlib the unzlib file into bin file
            Dim compress As New Process
            ' wenn der dos befehl in einem bestimmten Verzeichniss ausgeführt
            ' werden soll kann dies so angegeben werden.
            compress.StartInfo.WorkingDirectory = Application.StartupPath & "/Temp/"
            ' This step runs whether or not any language box is checked. With none checked, the
            ' decompressed data goes back without any block having rewritten it.
            compress.StartInfo.FileName = "zlibtool.exe"

            ' Without -d the tool compresses. The rename below expects the output under the name
            ' unnamed_11.bin.unzlib.zlib.
            compress.StartInfo.Arguments = "unnamed_11.bin.unzlib"

            ' The compression tool's console window is also shown. Its exit code is not read
            ' either, so a failed run shows only when RenameFile below cannot find
            ' unnamed_11.bin.unzlib.zlib. By then the temp .bin and .unzlib have been deleted, but
            ' the user's file is still intact.
            compress.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            ' Start returns at once. The WaitForExit that follows keeps the deletes below from
            ' removing unnamed_11.bin.unzlib while the tool may still be reading it.
            compress.Start()
            ' das Programm wartet bis das Kommando beendet worden ist.
            compress.WaitForExit()
            ' erst dann wird hier weitergemacht
            compress.Close()

            '===================================
            '===================================

            'del paste backup file
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_11.bin")

            'delete unzlib file
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_11.bin.unzlib")

            'zlib file have path to unzlib file so rename him
            My.Computer.FileSystem.RenameFile(Application.StartupPath & "/Temp/unnamed_11.bin.unzlib.zlib", "unnamed_11.bin")

            '===============================================================
            '===============================================================
            '===============================================================

            My.Computer.FileSystem.DeleteFile(TextBoxTeamPath.Text)
            ' MoveFile does not overwrite by default, which is why the user's file is deleted
            ' first. Between the two calls the chosen path holds no file. If the move throws, the
            ' data remains only in Temp.
            My.Computer.FileSystem.MoveFile(Application.StartupPath & "/Temp/unnamed_11.bin", TextBoxTeamPath.Text)

            '===============================================================
            '===============================================================

            ' the clear code
            TextBoxHomeStadium.Text = ""

            ' This message appears only if every step above finished without an exception. The
            ' stadium box has already been cleared by then.
            MessageBox.Show("Team´s relinked !!", "Done...", MessageBoxButtons.OK)
        End If
    End Sub



End Class
