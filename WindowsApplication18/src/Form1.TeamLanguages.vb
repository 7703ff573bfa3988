' Fills two team list boxes with names read from an edit file, and copies picks from attribute
' list boxes into text boxes. Six language check boxes each pick a start offset. Checking one
' unchecks the others, reads the whole file at textBoxPfad_PES2010_OF.Text into playerArray, and
' walks 341 windows of 570 bytes. Each window goes into Verein and a Player is built from it. A
' PlayerName's Name is then added to listBoxTeamList, listBoxTeams2 and _ListOfPlayers. The
' per-language refresh handlers repeat one such load, and ButtonRefreshTeams_Click loads all six
' blocks in a row into the same form state.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the English block's names when this box becomes checked. Unchecking it does nothing
    ''' here, so the lists keep whatever was last loaded.
    ''' </summary>
    Private Sub checkBoxSelectEnglish_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkBoxSelectEnglish.CheckedChanged
        ' With no edit file to read, the box does not stay checked and the lists stay as they are.
        If checkBoxSelectEnglish.Checked AndAlso Not IO.File.Exists(textBoxPfad_PES2010_OF.Text) Then checkBoxSelectEnglish.Checked = False
        ' Checked is still True here only when the file exists. If the line above cleared the box,
        ' this handler has already run again for that change, found it unchecked, and done
        ' nothing, and this outer pass skips the load too.
        If checkBoxSelectEnglish.Checked = True Then
            ' Keeps the six language boxes mutually exclusive. Each assignment that actually
            ' changes a box raises that box's handler, which sees Checked False and returns
            ' without touching the lists.
            checkBoxSelectFrance.Checked = False
            checkBoxSelectGerman.Checked = False
            checkBoxSelectItaly.Checked = False
            checkBoxSelectSpain.Checked = False
            checkBoxSelectPortugal.Checked = False

            ' Both lists are emptied first, so afterwards they hold only this block's names, in
            ' the same order and at the same indexes.
            listBoxTeamList.Items.Clear()
            listBoxTeams2.Items.Clear()

            ' The whole file is read from disk on every load, so changes saved since the last load
            ' show up.
            playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)

            ' i is declared outside the For so that the body can also change it.
            Dim i As Integer
            ' With the extra step at the end of the body, i takes 0, 2, 4, up to 680: 341 passes,
            ' so each list ends with 341 names.
            For i = 0 To 680
                ' ReDim without Preserve makes a new array with upper bound 570 on every pass. The
                ' array handed to the previous Player is therefore never overwritten by the next
                ' copy.
                ReDim Verein(570)
                ' Copies 570 bytes from playerArray, starting at 2774812 + i * 570, into the start
                ' of Verein. Because i steps by 2, windows start 1140 bytes apart: i = 0 reads
                ' from 2774812, i = 2 from 2775952, and i = 680 from 3162412, ending at 3162982. A
                ' shorter file makes BlockCopy throw ArgumentException partway through, after some
                ' names are already in the lists.
                Buffer.BlockCopy(playerArray, 2774812 + (i * 570), Verein, 0, 570)

                ' Built from the bytes just copied for this pass.
                Dim pPlayer As PESLib.Player.Player = New PESLib.Player.Player(Verein)
                ' Created with no arguments; only its Name is used below.
                Dim pPlayerName As PESLib.Player.PlayerName = New PESLib.Player.PlayerName()
                ' The same text goes into both lists, so an index in one names the same entry in
                ' the other.
                listBoxTeamList.Items.Add(pPlayerName.Name)
                listBoxTeams2.Items.Add(pPlayerName.Name)

                ' One entry per pass, holding the same name as the two list items.
                Dim lop As ListOfPlayers = New ListOfPlayers()
                lop.name = pPlayerName.Name

                ' Unlike the two list boxes, _ListOfPlayers is not cleared in this handler, so
                ' each load appends 341 entries after whatever it already holds.
                _ListOfPlayers.Add(lop)
                ' This adds 1 to i on top of the loop's own step, so each pass advances i by 2.
                i += 1
            Next
            ' Selects the first name. The list always holds 341 items at this point, so index 0
            ' exists.
            listBoxTeamList.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the English handler, but the windows start at 2774952, 140 bytes after
    ''' English. With i = 680 the last copy reads up to byte 3163122, so the file must be at least
    ''' that long.
    ''' </summary>
    Private Sub checkBoxSelectGerman_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkBoxSelectGerman.CheckedChanged
        If checkBoxSelectGerman.Checked AndAlso Not IO.File.Exists(textBoxPfad_PES2010_OF.Text) Then checkBoxSelectGerman.Checked = False
        ' Reached with Checked True only when the file exists; a cleared box ends the handler
        ' here.
        If checkBoxSelectGerman.Checked = True Then
            checkBoxSelectFrance.Checked = False
            checkBoxSelectEnglish.Checked = False
            checkBoxSelectItaly.Checked = False
            checkBoxSelectSpain.Checked = False
            checkBoxSelectPortugal.Checked = False

            listBoxTeamList.Items.Clear()
            listBoxTeams2.Items.Clear()

            playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)

            Dim i As Integer
            For i = 0 To 680
                ReDim Verein(570)
                ' For example, i = 2 reads 2774952 + 1140 = 2776092 through 2776661.
                Buffer.BlockCopy(playerArray, 2774952 + (i * 570), Verein, 0, 570)

                Dim pPlayer As PESLib.Player.Player = New PESLib.Player.Player(Verein)
                Dim pPlayerName As PESLib.Player.PlayerName = New PESLib.Player.PlayerName()
                listBoxTeamList.Items.Add(pPlayerName.Name)
                listBoxTeams2.Items.Add(pPlayerName.Name)

                Dim lop As ListOfPlayers = New ListOfPlayers()
                lop.name = pPlayerName.Name

                ' Appended, not replacing earlier entries, as in the English handler.
                _ListOfPlayers.Add(lop)
                i += 1
            Next
            listBoxTeamList.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the English handler, with windows starting at 2774882, 70 bytes after English.
    ''' The first French window therefore begins 70 bytes into the first English one (2774812 to
    ''' 2775381), and the two share 500 bytes.
    ''' </summary>
    Private Sub checkBoxSelectFrance_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkBoxSelectFrance.CheckedChanged
        If checkBoxSelectFrance.Checked AndAlso Not IO.File.Exists(textBoxPfad_PES2010_OF.Text) Then checkBoxSelectFrance.Checked = False
        If checkBoxSelectFrance.Checked = True Then
            checkBoxSelectEnglish.Checked = False
            checkBoxSelectGerman.Checked = False
            checkBoxSelectItaly.Checked = False
            checkBoxSelectSpain.Checked = False
            checkBoxSelectPortugal.Checked = False

            listBoxTeamList.Items.Clear()
            listBoxTeams2.Items.Clear()

            playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)

            Dim i As Integer
            For i = 0 To 680
                ReDim Verein(570)
                ' The last copy, at i = 680, ends at 2774882 + 387600 + 570 = 3163052.
                Buffer.BlockCopy(playerArray, 2774882 + (i * 570), Verein, 0, 570)

                Dim pPlayer As PESLib.Player.Player = New PESLib.Player.Player(Verein)
                Dim pPlayerName As PESLib.Player.PlayerName = New PESLib.Player.PlayerName()
                listBoxTeamList.Items.Add(pPlayerName.Name)
                listBoxTeams2.Items.Add(pPlayerName.Name)

                Dim lop As ListOfPlayers = New ListOfPlayers()
                lop.name = pPlayerName.Name

                _ListOfPlayers.Add(lop)
                i += 1
            Next
            listBoxTeamList.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the English handler, starting 210 bytes after it at 2775022. The last window
    ''' ends at 3163192.
    ''' </summary>
    Private Sub checkBoxSelectItaly_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkBoxSelectItaly.CheckedChanged
        If checkBoxSelectItaly.Checked AndAlso Not IO.File.Exists(textBoxPfad_PES2010_OF.Text) Then checkBoxSelectItaly.Checked = False
        If checkBoxSelectItaly.Checked = True Then

            checkBoxSelectEnglish.Checked = False
            checkBoxSelectFrance.Checked = False
            checkBoxSelectGerman.Checked = False
            checkBoxSelectSpain.Checked = False
            checkBoxSelectPortugal.Checked = False

            listBoxTeamList.Items.Clear()
            listBoxTeams2.Items.Clear()

            playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)

            Dim i As Integer
            For i = 0 To 680
                ReDim Verein(570)
                ' For example, i = 4 reads from 2775022 + 2280 = 2777302.
                Buffer.BlockCopy(playerArray, 2775022 + (i * 570), Verein, 0, 570)

                Dim pPlayer As PESLib.Player.Player = New PESLib.Player.Player(Verein)
                Dim pPlayerName As PESLib.Player.PlayerName = New PESLib.Player.PlayerName()
                listBoxTeamList.Items.Add(pPlayerName.Name)
                listBoxTeams2.Items.Add(pPlayerName.Name)

                Dim lop As ListOfPlayers = New ListOfPlayers()
                lop.name = pPlayerName.Name

                _ListOfPlayers.Add(lop)
                i += 1
            Next
            listBoxTeamList.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the English handler, starting 280 bytes after it at 2775092. The last window
    ''' ends at 3163262.
    ''' </summary>
    Private Sub checkBoxSelectSpain_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkBoxSelectSpain.CheckedChanged
        If checkBoxSelectSpain.Checked AndAlso Not IO.File.Exists(textBoxPfad_PES2010_OF.Text) Then checkBoxSelectSpain.Checked = False
        If checkBoxSelectSpain.Checked = True Then

            checkBoxSelectEnglish.Checked = False
            checkBoxSelectFrance.Checked = False
            checkBoxSelectGerman.Checked = False
            checkBoxSelectItaly.Checked = False
            checkBoxSelectPortugal.Checked = False

            listBoxTeamList.Items.Clear()
            listBoxTeams2.Items.Clear()

            playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)

            Dim i As Integer
            For i = 0 To 680
                ReDim Verein(570)
                ' Offsets so far rise by 70 per language: English, France, German, Italy, Spain.
                Buffer.BlockCopy(playerArray, 2775092 + (i * 570), Verein, 0, 570)

                Dim pPlayer As PESLib.Player.Player = New PESLib.Player.Player(Verein)
                Dim pPlayerName As PESLib.Player.PlayerName = New PESLib.Player.PlayerName()
                listBoxTeamList.Items.Add(pPlayerName.Name)
                listBoxTeams2.Items.Add(pPlayerName.Name)

                Dim lop As ListOfPlayers = New ListOfPlayers()
                lop.name = pPlayerName.Name

                _ListOfPlayers.Add(lop)
                i += 1
            Next
            listBoxTeamList.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the English handler, but the start 2775512 is 700 bytes after English and 420
    ''' after Spain. The last window ends at 3163682, the highest end of the six blocks.
    ''' </summary>
    Private Sub checkBoxSelectPortugal_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkBoxSelectPortugal.CheckedChanged
        If checkBoxSelectPortugal.Checked AndAlso Not IO.File.Exists(textBoxPfad_PES2010_OF.Text) Then checkBoxSelectPortugal.Checked = False
        If checkBoxSelectPortugal.Checked = True Then
            checkBoxSelectEnglish.Checked = False
            checkBoxSelectFrance.Checked = False
            checkBoxSelectGerman.Checked = False
            checkBoxSelectItaly.Checked = False
            checkBoxSelectSpain.Checked = False

            listBoxTeamList.Items.Clear()
            listBoxTeams2.Items.Clear()

            playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)

            Dim i As Integer
            For i = 0 To 680
                ReDim Verein(570)
                ' For example, i = 0 reads 2775512 through 2776081.
                Buffer.BlockCopy(playerArray, 2775512 + (i * 570), Verein, 0, 570)

                Dim pPlayer As PESLib.Player.Player = New PESLib.Player.Player(Verein)
                Dim pPlayerName As PESLib.Player.PlayerName = New PESLib.Player.PlayerName()
                listBoxTeamList.Items.Add(pPlayerName.Name)
                listBoxTeams2.Items.Add(pPlayerName.Name)

                Dim lop As ListOfPlayers = New ListOfPlayers()
                lop.name = pPlayerName.Name

                _ListOfPlayers.Add(lop)
                i += 1
            Next
            listBoxTeamList.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Reloads the English block, but only while its box is checked. There is no File.Exists test
    ''' here, so the file must exist; otherwise ReadAllBytes throws after both lists have already
    ''' been cleared.
    ''' </summary>
    Private Sub ButtonRefreshEng_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' With the box unchecked, nothing changes at all.
        If checkBoxSelectEnglish.Checked = True Then
            ' These are normally already False because the check box handlers keep them exclusive.
            ' Setting a box that is already False raises no CheckedChanged event.
            checkBoxSelectFrance.Checked = False
            checkBoxSelectGerman.Checked = False
            checkBoxSelectItaly.Checked = False
            checkBoxSelectSpain.Checked = False
            checkBoxSelectPortugal.Checked = False

            listBoxTeamList.Items.Clear()
            listBoxTeams2.Items.Clear()

            ' Read again so the names match the file as it is now, not as it was at the last load.
            playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)

            Dim i As Integer
            For i = 0 To 680
                ReDim Verein(570)
                Buffer.BlockCopy(playerArray, 2774812 + (i * 570), Verein, 0, 570)

                Dim pPlayer As PESLib.Player.Player = New PESLib.Player.Player(Verein)
                Dim pPlayerName As PESLib.Player.PlayerName = New PESLib.Player.PlayerName()
                listBoxTeamList.Items.Add(pPlayerName.Name)
                listBoxTeams2.Items.Add(pPlayerName.Name)

                Dim lop As ListOfPlayers = New ListOfPlayers()
                lop.name = pPlayerName.Name

                _ListOfPlayers.Add(lop)
                i += 1
            Next
            ' Index 0 always exists here, since 341 names were just added.
            listBoxTeamList.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Reloads the French block at 2774882 while its box is checked. Like the English refresh, it
    ''' needs the file to exist.
    ''' </summary>
    Private Sub ButtonRefreshFra_Click(ByVal sender As Object, ByVal e As EventArgs)
        If checkBoxSelectFrance.Checked = True Then
            checkBoxSelectEnglish.Checked = False
            checkBoxSelectGerman.Checked = False
            checkBoxSelectItaly.Checked = False
            checkBoxSelectSpain.Checked = False
            checkBoxSelectPortugal.Checked = False

            listBoxTeamList.Items.Clear()
            listBoxTeams2.Items.Clear()

            ' A missing file throws here, with both lists already empty.
            playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)

            Dim i As Integer
            For i = 0 To 680
                ReDim Verein(570)
                Buffer.BlockCopy(playerArray, 2774882 + (i * 570), Verein, 0, 570)

                Dim pPlayer As PESLib.Player.Player = New PESLib.Player.Player(Verein)
                Dim pPlayerName As PESLib.Player.PlayerName = New PESLib.Player.PlayerName()
                listBoxTeamList.Items.Add(pPlayerName.Name)
                listBoxTeams2.Items.Add(pPlayerName.Name)

                Dim lop As ListOfPlayers = New ListOfPlayers()
                lop.name = pPlayerName.Name

                _ListOfPlayers.Add(lop)
                i += 1
            Next
            listBoxTeamList.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Reloads the German block at 2774952 while its box is checked. The same existence
    ''' precondition applies.
    ''' </summary>
    Private Sub ButtonRefreshGer_Click(ByVal sender As Object, ByVal e As EventArgs)
        If checkBoxSelectGerman.Checked = True Then
            checkBoxSelectFrance.Checked = False
            checkBoxSelectEnglish.Checked = False
            checkBoxSelectItaly.Checked = False
            checkBoxSelectSpain.Checked = False
            checkBoxSelectPortugal.Checked = False

            listBoxTeamList.Items.Clear()
            listBoxTeams2.Items.Clear()

            playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)

            Dim i As Integer
            For i = 0 To 680
                ReDim Verein(570)
                ' Same windows as the German check box handler, so the two loads produce identical
                ' lists.
                Buffer.BlockCopy(playerArray, 2774952 + (i * 570), Verein, 0, 570)

                Dim pPlayer As PESLib.Player.Player = New PESLib.Player.Player(Verein)
                Dim pPlayerName As PESLib.Player.PlayerName = New PESLib.Player.PlayerName()
                listBoxTeamList.Items.Add(pPlayerName.Name)
                listBoxTeams2.Items.Add(pPlayerName.Name)

                Dim lop As ListOfPlayers = New ListOfPlayers()
                lop.name = pPlayerName.Name

                _ListOfPlayers.Add(lop)
                i += 1
            Next
            listBoxTeamList.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Reloads the Italian block at 2775022 while its box is checked. The same existence
    ''' precondition applies.
    ''' </summary>
    Private Sub ButtonRefreshIta_Click(ByVal sender As Object, ByVal e As EventArgs)
        If checkBoxSelectItaly.Checked = True Then

            checkBoxSelectEnglish.Checked = False
            checkBoxSelectFrance.Checked = False
            checkBoxSelectGerman.Checked = False
            checkBoxSelectSpain.Checked = False
            checkBoxSelectPortugal.Checked = False

            listBoxTeamList.Items.Clear()
            listBoxTeams2.Items.Clear()

            playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)

            Dim i As Integer
            For i = 0 To 680
                ReDim Verein(570)
                ' Matches the offset in the Italian check box handler.
                Buffer.BlockCopy(playerArray, 2775022 + (i * 570), Verein, 0, 570)

                Dim pPlayer As PESLib.Player.Player = New PESLib.Player.Player(Verein)
                Dim pPlayerName As PESLib.Player.PlayerName = New PESLib.Player.PlayerName()
                listBoxTeamList.Items.Add(pPlayerName.Name)
                listBoxTeams2.Items.Add(pPlayerName.Name)

                Dim lop As ListOfPlayers = New ListOfPlayers()
                lop.name = pPlayerName.Name

                _ListOfPlayers.Add(lop)
                i += 1
            Next
            listBoxTeamList.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Reloads the Spanish block at 2775092 while its box is checked. The same existence
    ''' precondition applies.
    ''' </summary>
    Private Sub ButtonRefreshSpa_Click(ByVal sender As Object, ByVal e As EventArgs)
        If checkBoxSelectSpain.Checked = True Then

            checkBoxSelectEnglish.Checked = False
            checkBoxSelectFrance.Checked = False
            checkBoxSelectGerman.Checked = False
            checkBoxSelectItaly.Checked = False
            checkBoxSelectPortugal.Checked = False

            listBoxTeamList.Items.Clear()
            listBoxTeams2.Items.Clear()

            playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)

            Dim i As Integer
            For i = 0 To 680
                ReDim Verein(570)
                ' Matches the offset in the Spanish check box handler.
                Buffer.BlockCopy(playerArray, 2775092 + (i * 570), Verein, 0, 570)

                Dim pPlayer As PESLib.Player.Player = New PESLib.Player.Player(Verein)
                Dim pPlayerName As PESLib.Player.PlayerName = New PESLib.Player.PlayerName()
                listBoxTeamList.Items.Add(pPlayerName.Name)
                listBoxTeams2.Items.Add(pPlayerName.Name)

                Dim lop As ListOfPlayers = New ListOfPlayers()
                lop.name = pPlayerName.Name

                _ListOfPlayers.Add(lop)
                i += 1
            Next
            listBoxTeamList.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Reloads the Portuguese block at 2775512 while its box is checked. The same existence
    ''' precondition applies.
    ''' </summary>
    Private Sub ButtonRefreshPor_Click(ByVal sender As Object, ByVal e As EventArgs)
        If checkBoxSelectPortugal.Checked = True Then
            checkBoxSelectEnglish.Checked = False
            checkBoxSelectFrance.Checked = False
            checkBoxSelectGerman.Checked = False
            checkBoxSelectItaly.Checked = False
            checkBoxSelectSpain.Checked = False

            listBoxTeamList.Items.Clear()
            listBoxTeams2.Items.Clear()

            playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)

            Dim i As Integer
            For i = 0 To 680
                ReDim Verein(570)
                ' Matches the offset in the Portuguese check box handler.
                Buffer.BlockCopy(playerArray, 2775512 + (i * 570), Verein, 0, 570)

                Dim pPlayer As PESLib.Player.Player = New PESLib.Player.Player(Verein)
                Dim pPlayerName As PESLib.Player.PlayerName = New PESLib.Player.PlayerName()
                listBoxTeamList.Items.Add(pPlayerName.Name)
                listBoxTeams2.Items.Add(pPlayerName.Name)

                Dim lop As ListOfPlayers = New ListOfPlayers()
                lop.name = pPlayerName.Name

                ' Each refresh appends another 341 entries, like every other load here.
                _ListOfPlayers.Add(lop)
                i += 1
            Next
            listBoxTeamList.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Loads all six blocks into both lists in one run: English, France, German, Italy, Spain,
    ''' Portugal. Each block adds its 341 names at the end, so a list index tells which block a name
    ''' came from.
    ''' </summary>
    Private Sub ButtonRefreshTeams_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonRefreshTeams.Click, loadTeamsButton.Click
        ' With no file, both lists, the check boxes and _ListOfPlayers stay exactly as they were.
        If Not IO.File.Exists(textBoxPfad_PES2010_OF.Text) Then Return
        ' Cleared before BeginUpdate; only the 2046 additions are batched.
        listBoxTeamList.Items.Clear()
        listBoxTeams2.Items.Clear()

        ' As in OpenOF, the lists are held between BeginUpdate and EndUpdate while 2046 names go in.
        listBoxTeamList.BeginUpdate()
        listBoxTeams2.BeginUpdate()

        ' The file is read once before each of the six blocks, and each read replaces playerArray.
        ' The blocks match the single-language loads unless the file changes on disk during the
        ' run.
        playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)

        Dim i As Integer
        ' First block, from 2774812 as in the English handler: names land at indexes 0 to 340.
        For i = 0 To 680
            ReDim Verein(570)
            Buffer.BlockCopy(playerArray, 2774812 + (i * 570), Verein, 0, 570)

            Dim pPlayer As PESLib.Player.Player = New PESLib.Player.Player(Verein)
            Dim pPlayerName As PESLib.Player.PlayerName = New PESLib.Player.PlayerName()
            listBoxTeamList.Items.Add(pPlayerName.Name)
            listBoxTeams2.Items.Add(pPlayerName.Name)

            Dim lop As ListOfPlayers = New ListOfPlayers()
            lop.name = pPlayerName.Name

            ' Over the six blocks, _ListOfPlayers grows by 2046 entries in the same order as the
            ' lists.
            _ListOfPlayers.Add(lop)
            i += 1
        Next

        playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)

        Dim i2 As Integer
        ' Second block, from 2774882 as for France: indexes 341 to 681.
        For i2 = 0 To 680
            ReDim Verein(570)
            Buffer.BlockCopy(playerArray, 2774882 + (i2 * 570), Verein, 0, 570)

            Dim pPlayer2 As PESLib.Player.Player = New PESLib.Player.Player(Verein)
            Dim pPlayerName2 As PESLib.Player.PlayerName = New PESLib.Player.PlayerName()
            listBoxTeamList.Items.Add(pPlayerName2.Name)
            listBoxTeams2.Items.Add(pPlayerName2.Name)

            Dim lop2 As ListOfPlayers = New ListOfPlayers()
            lop2.name = pPlayerName2.Name

            _ListOfPlayers.Add(lop2)
            i2 += 1
        Next

        playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)

        Dim i3 As Integer
        ' Third block, from 2774952 as for German: indexes 682 to 1022.
        For i3 = 0 To 680
            ReDim Verein(570)
            Buffer.BlockCopy(playerArray, 2774952 + (i3 * 570), Verein, 0, 570)

            Dim pPlayer3 As PESLib.Player.Player = New PESLib.Player.Player(Verein)
            Dim pPlayerName3 As PESLib.Player.PlayerName = New PESLib.Player.PlayerName()
            listBoxTeamList.Items.Add(pPlayerName3.Name)
            listBoxTeams2.Items.Add(pPlayerName3.Name)

            Dim lop3 As ListOfPlayers = New ListOfPlayers()
            lop3.name = pPlayerName3.Name

            _ListOfPlayers.Add(lop3)
            i3 += 1
        Next

        playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)

        Dim i4 As Integer
        ' Fourth block, from 2775022 as for Italy: indexes 1023 to 1363.
        For i4 = 0 To 680
            ReDim Verein(570)
            Buffer.BlockCopy(playerArray, 2775022 + (i4 * 570), Verein, 0, 570)

            Dim pPlayer4 As PESLib.Player.Player = New PESLib.Player.Player(Verein)
            Dim pPlayerName4 As PESLib.Player.PlayerName = New PESLib.Player.PlayerName()
            listBoxTeamList.Items.Add(pPlayerName4.Name)
            listBoxTeams2.Items.Add(pPlayerName4.Name)

            Dim lop4 As ListOfPlayers = New ListOfPlayers()
            lop4.name = pPlayerName4.Name

            _ListOfPlayers.Add(lop4)
            i4 += 1
        Next

        playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)

        Dim i5 As Integer
        ' Fifth block, from 2775092 as for Spain: indexes 1364 to 1704.
        For i5 = 0 To 680
            ReDim Verein(570)
            Buffer.BlockCopy(playerArray, 2775092 + (i5 * 570), Verein, 0, 570)

            Dim pPlayer5 As PESLib.Player.Player = New PESLib.Player.Player(Verein)
            Dim pPlayerName5 As PESLib.Player.PlayerName = New PESLib.Player.PlayerName()
            listBoxTeamList.Items.Add(pPlayerName5.Name)
            listBoxTeams2.Items.Add(pPlayerName5.Name)

            Dim lop5 As ListOfPlayers = New ListOfPlayers()
            lop5.name = pPlayerName5.Name

            _ListOfPlayers.Add(lop5)
            i5 += 1
        Next

        playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)

        Dim i6 As Integer
        ' Sixth block, from 2775512 as for Portugal: indexes 1705 to 2045, so the last name is at
        ' 2045.
        For i6 = 0 To 680
            ReDim Verein(570)
            Buffer.BlockCopy(playerArray, 2775512 + (i6 * 570), Verein, 0, 570)

            Dim pPlayer6 As PESLib.Player.Player = New PESLib.Player.Player(Verein)
            Dim pPlayerName6 As PESLib.Player.PlayerName = New PESLib.Player.PlayerName()
            listBoxTeamList.Items.Add(pPlayerName6.Name)
            listBoxTeams2.Items.Add(pPlayerName6.Name)

            Dim lop6 As ListOfPlayers = New ListOfPlayers()
            lop6.name = pPlayerName6.Name

            _ListOfPlayers.Add(lop6)
            i6 += 1
        Next

        ' After a full load no language box is checked. Any box this changes raises its handler,
        ' which returns at its Checked test without reloading, so the combined lists are left
        ' intact.
        checkBoxSelectEnglish.Checked = False
        checkBoxSelectFrance.Checked = False
        checkBoxSelectGerman.Checked = False
        checkBoxSelectItaly.Checked = False
        checkBoxSelectSpain.Checked = False
        checkBoxSelectPortugal.Checked = False

        ' Each EndUpdate pairs with a BeginUpdate above. Leaving one out would keep that list from
        ' redrawing.
        listBoxTeamList.EndUpdate()
        listBoxTeams2.EndUpdate()

        ' Both lists start on the first name of the English block. Index 0 always exists after
        ' 2046 additions.
        listBoxTeamList.SelectedIndex = 0
        listBoxTeams2.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Each handler from here down copies the chosen entry's text from one list into its text box.
    ''' It runs on every selection change, including changes made from code.
    ''' </summary>
    Private Sub listBoxPlayerAttack_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerAttack.SelectedIndexChanged
        textBoxAttack.Text = listBoxPlayerAttack.Text
    End Sub

    Private Sub listBoxPLayerDefence_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPLayerDefence.SelectedIndexChanged
        textBoxDefence.Text = listBoxPLayerDefence.Text
    End Sub

    Private Sub listBoxPLayerBalance_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPLayerBalance.SelectedIndexChanged
        textBoxBalance.Text = listBoxPLayerBalance.Text
    End Sub

    Private Sub listBoxPlayerStamina_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerStamina.SelectedIndexChanged
        textBoxStamina.Text = listBoxPlayerStamina.Text
    End Sub

    Private Sub listBoxPlayerSpeed_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerSpeed.SelectedIndexChanged
        textBoxSpeed.Text = listBoxPlayerSpeed.Text
    End Sub

    ''' <summary>
    ''' The list name and the text box name differ here; the pairing is only by this handler.
    ''' </summary>
    Private Sub listBoxPlayerAccerlation_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerAccerlation.SelectedIndexChanged
        textBoxAcc.Text = listBoxPlayerAccerlation.Text
    End Sub

    Private Sub listBoxPlayerResponse_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerResponse.SelectedIndexChanged
        textBoxResponse.Text = listBoxPlayerResponse.Text
    End Sub

    Private Sub listBoxPlayerAgility_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerAgility.SelectedIndexChanged
        textBoxAgility.Text = listBoxPlayerAgility.Text
    End Sub

    ''' <summary>
    ''' Dribble accuracy and dribble speed go to separate text boxes, each from its own list.
    ''' </summary>
    Private Sub listBoxPlayerDribbAcc_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerDribbAcc.SelectedIndexChanged
        textBoxDribleAcc.Text = listBoxPlayerDribbAcc.Text
    End Sub

    Private Sub listBoxPlayerDribSpeed_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerDribSpeed.SelectedIndexChanged
        textBoxDribleSpd.Text = listBoxPlayerDribSpeed.Text
    End Sub

    ''' <summary>
    ''' The short-pass and long-pass pairs follow the same pattern: accuracy and speed from separate
    ''' lists.
    ''' </summary>
    Private Sub listBoxPlayerShortPassAcc_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerShortPassAcc.SelectedIndexChanged
        textBoxShortPassAcc.Text = listBoxPlayerShortPassAcc.Text
    End Sub

    Private Sub listBoxPlayerShortPassSpeed_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerShortPassSpeed.SelectedIndexChanged
        textBoxShortPassSpd.Text = listBoxPlayerShortPassSpeed.Text
    End Sub

    Private Sub listBoxPlayerLongPassAcc_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerLongPassAcc.SelectedIndexChanged
        textBoxLongPassAcc.Text = listBoxPlayerLongPassAcc.Text
    End Sub

    Private Sub listBoxPlayerLongPassSpeed_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerLongPassSpeed.SelectedIndexChanged
        textBoxLongPassSpd.Text = listBoxPlayerLongPassSpeed.Text
    End Sub

    ''' <summary>
    ''' The three shot lists each feed their own text box.
    ''' </summary>
    Private Sub listBoxPlayerShootAcc_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerShootAcc.SelectedIndexChanged
        textBoxShotAcc.Text = listBoxPlayerShootAcc.Text
    End Sub

    Private Sub listBoxPlayerShootPower_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerShootPower.SelectedIndexChanged
        textBoxShotPwr.Text = listBoxPlayerShootPower.Text
    End Sub

    Private Sub listBoxPlayerShootTech_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerShootTech.SelectedIndexChanged
        textBoxShotTech.Text = listBoxPlayerShootTech.Text
    End Sub

    Private Sub listBoxPlayerFreeKick_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerFreeKick.SelectedIndexChanged
        textBoxFKAcc.Text = listBoxPlayerFreeKick.Text
    End Sub

    Private Sub listBoxPlayerCurving_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerCurving.SelectedIndexChanged
        textBoxSwerveCurving.Text = listBoxPlayerCurving.Text
    End Sub

    Private Sub listBoxPlayerHeading_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerHeading.SelectedIndexChanged
        textBoxHeading.Text = listBoxPlayerHeading.Text
    End Sub

    Private Sub ListBoxPlayerJump_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListBoxPlayerJump.SelectedIndexChanged
        textBoxJump.Text = ListBoxPlayerJump.Text
    End Sub

    Private Sub listBoxPlayerTech_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerTech.SelectedIndexChanged
        textBoxTechnique.Text = listBoxPlayerTech.Text
    End Sub

    Private Sub listBoxPlayerAggression_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerAggression.SelectedIndexChanged
        textBoxAgression.Text = listBoxPlayerAggression.Text
    End Sub

    Private Sub listBoxPlayerMentality_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerMentality.SelectedIndexChanged
        textBoxMentality.Text = listBoxPlayerMentality.Text
    End Sub

    Private Sub listBoxPlayerGoalkeeperSkill_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerGoalkeeperSkill.SelectedIndexChanged
        textBoxGKSkill.Text = listBoxPlayerGoalkeeperSkill.Text
    End Sub

    ''' <summary>
    ''' Team work follows the same copy as the attribute lists above.
    ''' </summary>
    Private Sub listBoxPlayerTeamWork_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerTeamWork.SelectedIndexChanged

        textBoxTeamWork.Text = listBoxPlayerTeamWork.Text
    End Sub

    ''' <summary>
    ''' The ID text box shows whatever entry is chosen in listBoxPlayerID.
    ''' </summary>
    Private Sub listBoxPlayerID_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerID.SelectedIndexChanged

        textBoxPlayerID.Text = listBoxPlayerID.Text
    End Sub

    ''' <summary>
    ''' Age is copied the same way as every attribute above.
    ''' </summary>
    Private Sub listBoxPlayerAge_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerAge.SelectedIndexChanged

        textBoxAge.Text = listBoxPlayerAge.Text
    End Sub


End Class
