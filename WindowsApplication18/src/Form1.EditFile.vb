' Loads a PES2010_EDIT.bin file into byte arrays, list boxes and ListOfPlayers entries, and writes
' edited player values back to the same file. The load handler reads fixed-size records at fixed
' offsets and strides. It fills _ListOfPlayers, _ListOfLeagues and several parallel list boxes,
' where an item's index follows the record it came from. It also stores the file path in
' TextBoxPfad_PES2010_OF. The save handler depends on that state: it returns at once when
' _ListOfPlayers is empty, reads the file again from the stored path, writes it back whole after
' each pass, and finally patches the selected player's age byte in place.
Imports System
Imports System.IO
Imports System.Text
Imports System.Math
Imports ImageExplorer.ImageInjection
Imports Microsoft.VisualBasic
Imports PESInfo.Mapping
Imports ImageExplorer.IMGrelated
Imports PESFaceName.Vorlage
Imports PESLib.Mapping
Imports PESDict.Mapping
Imports ImageExplorerLib.Mapping
Imports PESLib.Team
Imports PES2010Lib
Imports PES2010Lib.Player
Imports PESLib.Player
Imports System.Threading


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Bound to two menu items. The chosen file is read several times: kompletniOF and playerArray
    ''' get whole-file copies for block copies, and a BinaryReader over the dialog's stream reads
    ''' single values at absolute positions. Cancelling the dialog returns before any field or
    ''' control is touched.
    ''' </summary>
    Private Sub OpenOFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenOFToolStripMenuItem.Click, OFLadenToolStripMenuItem.Click

        Dim ofdlg As New OpenFileDialog()
        ' The filter matches only a file named exactly PES2010_EDIT.bin, so the dialog lists no
        ' other files.
        ofdlg.Filter = "Bin-File (PES2010_EDIT.bin)|PES2010_EDIT.bin"
        ofdlg.FileName = "PES2010_EDIT.bin"
        ofdlg.Title = "Datei Öffnen"
        If ofdlg.ShowDialog() <> Windows.Forms.DialogResult.OK Then Return

        ' The bar is set to full before any reading starts, and this handler does not change it
        ' again.
        With ProgressBar1

            .Minimum = 0
            .Maximum = 100
            .Value = 100

        End With

        ' Once a file is chosen, the editing groups and team controls are enabled, but
        ' GroupBoxPCards is set to disabled.
        groupBoxAbilities.Enabled = True
        groupBoxBasicSettings.Enabled = True
        groupBoxposition.Enabled = True
        groupBoxMotion.Enabled = True
        groupBoxErweitert.Enabled = True
        listBoxTeamList.Enabled = True
        GroupBoxTeamInfo.Enabled = True
        ButtonSaveTeamOF.Enabled = True
        groupBoxLeagues.Enabled = True
        groupBoxRelinkChant.Enabled = True
        GroupBoxPCards.Enabled = False
        groupBoxSpecial.Enabled = True
        groupBoxHiddenSkills.Enabled = True
        groupBoxBalls.Enabled = True
        groupBoxBoots.Enabled = True
        groupBoxRadarColor.Enabled = True
        groupBoxRelinkChant1.Enabled = True
        GroupBoxChantList.Enabled = True
        groupBoxBalls1.Enabled = True
        groupBoxBallsListdefault.Enabled = True
        groupBoxBoots1.Enabled = True
        groupBoxBootsDefault.Enabled = True
        groupBoxBannerRelink.Enabled = True


        ' ReadAllBytes returns a new array on each call, so kompletniOF and playerArray are
        ' separate copies of the same file contents.
        kompletniOF = File.ReadAllBytes(ofdlg.FileName)
        ' The path is kept in the text box because the team pass below and the save handler both
        ' read the file again from this text, not from the dialog.
        Me.TextBoxPfad_PES2010_OF.Text = ofdlg.FileName
        ' _ListOfPlayers, _ListOfLeagues, the main lists and (after BeginUpdate) every list loaded
        ' below are emptied so that loading a second file does not append to the first one.
        _ListOfPlayers.RemoveRange(0, _ListOfPlayers.Count)
        _ListOfLeagues.Clear()
        Me.comboBoxPlayers.Items.Clear()
        Me.listBoxPlayerList.Items.Clear()
        Me.listBoxFaces.Items.Clear()
        Me.listBoxHair.Items.Clear()
        Me.listBoxTeamList.Items.Clear()
        Me.listBoxTeamsShort.Items.Clear()
        Me.listBoxLeagues.Items.Clear()
        Me.listboxPLayerDefault.Items.Clear()
        Me.comboBoxPlayerAuswahl.Text = "Default Player Order"
        ' Under Mono a list box lays out all its items again on every Add unless it is between
        ' BeginUpdate and EndUpdate, which makes loading thousands of entries take hours.
        Dim loadedLists As ListBox() = {listBoxPlayerList, listboxPLayerDefault, listBoxSortetAlphaPlayer, listBoxLeagues,
            listBoxTeams2, listBoxPlayerAge, listBoxPlayerID, listBoxFaces, listBoxHair, listBoxBoots, listBoxTeamsShort,
            listBoxTeamID, ListBoxLoadChants, listBoxHomeStadium, listboxLeague1}
        ' The matching EndUpdate calls come after the face and hair combo boxes are filled, so
        ' each list repaints once with all of its entries.
        Array.ForEach(loadedLists, Sub(list) list.BeginUpdate())
        Array.ForEach(loadedLists, Sub(list) list.Items.Clear())

        playerArray = File.ReadAllBytes(ofdlg.FileName)
        Dim c As PESLib.Player.BasicSettings



        ' Mono sorts a sorted list again on every Add, even between BeginUpdate and EndUpdate, so
        ' the alphabetical list is filled unsorted and sorted once after the loop.
        listBoxSortetAlphaPlayer.Sorted = False
        ' Player records are read with a 110-byte window into playerArray, at indexes up to 14264.
        ' For loop1 = 4, the first window starts at 682 + 4 * 110 = 1122.
        For loop1 As Integer = 0 To 14264

            ' SinglePlayer holds 111 bytes, and each BlockCopy below fills only the first 110 of
            ' them.
            SinglePlayer = New Byte(110) {}
            Buffer.BlockCopy(playerArray, 682 + loop1 * 110, SinglePlayer, 0, 110)

            ' Each record gets a fresh ListOfPlayers entry, which is appended to _ListOfPlayers
            ' only after all of its fields are set. Its position in _ListOfPlayers therefore
            ' follows the order of the passes.
            Dim lop As New ListOfPlayers()


            ' The Player is built over SinglePlayer before the getters run. The PlayerName,
            ' BasicSettings, Abilities, Position, SpecialAbilities, Physique and Motion objects
            ' are all created without arguments.
            Dim player As PESLib.Player.Player = New PESLib.Player.Player(SinglePlayer)
            Dim p3 As PESLib.Player.PlayerName = New PESLib.Player.PlayerName()

            c = New PESLib.Player.BasicSettings()
            Dim p2 As New PESLib.Player.Abilities()

            Dim p4 As New PESLib.Player.Position()
            Dim p5 As New PESLib.Player.SpecialAbilities()
            Dim p6 As New PESLib.Player.Physique()
            Dim p7 As New PESLib.Player.Motion()

            lop.name = p3.Name()
            lop.shirtname = p3.Shirts()
            lop.spacing = p3.Spacing()

            ' An empty name adds the placeholder "<unnamed_" only to listBoxPlayerList, while
            ' listboxPLayerDefault and listBoxSortetAlphaPlayer skip the record. Their indexes can
            ' therefore fall behind listBoxPlayerList's after the first unnamed record.
            ' comboBoxPlayers below gets the name as read, empty or not.
            If p3.Name = "" Then
                Me.listBoxPlayerList.Items.Add("<unnamed_")
            Else
                Me.listBoxPlayerList.Items.Add(p3.Name)
                Me.listboxPLayerDefault.Items.Add(p3.Name)
                Me.listBoxSortetAlphaPlayer.Items.Add(p3.Name)
            End If

            Me.comboBoxPlayers.Items.Add(p3.Name)

            ' SinglePlayer is refilled in place from a window 6 bytes past the first one, and the
            ' height, weight and stronger-foot values are read after this copy. For loop1 = 4, it
            ' starts at 688 + 440 = 1128.
            Buffer.BlockCopy(playerArray, 688 + loop1 * 110, SinglePlayer, 0, 110)

            lop.height = p6.Height()
            lop.weight = p6.Weigth()
            lop.strongerfoot = c.StrongerFoot()

            ' The third refill starts 2 bytes before the first window, at 680 + 440 = 1120 for
            ' loop1 = 4. Every ability, setting, special ability, position and motion value below
            ' is read after it.
            Buffer.BlockCopy(playerArray, 680 + loop1 * 110, SinglePlayer, 0, 110)


            lop.weakfootacc = p2.WeakFootAccurancy()
            lop.weakfootfreq = p2.WeakFootFreq()
            lop.condition = p2.Condition()

            lop.injury = c.Injury
            lop.nationality = c.Nationality

            lop.dribling = p5.Dribbling()
            lop.tacticdrible = p5.TacticalDribbling()
            lop.positioning = p5.Position()
            lop.reaction = p5.Reaction()
            lop.playmaking = p5.Playmaking()
            lop.passing = p5.Passing
            lop.scoring = p5.Scoring
            lop.oneononescoring = p5.Scoring1on1
            lop.postplayer = p5.PostPlayer()
            lop.lines = p5.DFPositioning()
            lop.midleshoot = p5.LongShooting()
            lop.side = p5.Side()
            lop.centre = p5.Centre()
            lop.penalties = p5.Penalties()
            lop.onetouchpass = p5.OneTouchPass()
            lop.outside = p5.Outside()
            lop.marking = p5.Marking()
            lop.sliding = p5.SlideTackle()
            lop.covering = p5.Covering()
            lop.dlinecontrol = p5.DFControl()
            lop.penaltystop = p5.PenaltyStopper()
            lop.oneononestop = p5.Stopper1on1()
            lop.longthrow = p5.LongThrow


            lop.acceleration = p2.Acceleration()
            lop.aggression = p2.Aggression
            lop.agility = p2.Agility()
            lop.attack = p2.Attack
            lop.body = p2.Body()
            lop.condition = p2.Condition()
            lop.defence = p2.Defense()
            lop.dribleacc = p2.DribbleAcc()
            lop.driblespeed = p2.DribbleSpeed()
            lop.fkacc = p2.FKAcc()
            lop.gkskill = p2.GKSkill()
            lop.header = p2.Header()
            lop.jump = p2.Jump()
            lop.longpassacc = p2.LongPassAcc()
            lop.longpassspeed = p2.LongPassSpd()
            lop.mentality = p2.Mentality()
            lop.response = p2.Response()
            lop.shotacc = p2.ShootAcc()
            lop.shotpower = p2.ShootPower()
            lop.shottech = p2.ShootTech()
            lop.shortpassacc = p2.ShortPassAcc()
            lop.shortpassspd = p2.ShortPassSpd()
            lop.stamina = p2.Stamina()
            lop.swerve = p2.Swerve()
            lop.teamwork = p2.Teamwork()
            lop.technique = p2.Technique()
            lop.topspeed = p2.TopSpeed()

            lop.GK = p4.GK()
            lop.SW = p4.SW
            lop.CB = p4.CB
            lop.SB = p4.SB()
            lop.WB = p4.WB()
            lop.DM = p4.DM()
            lop.CM = p4.CM
            lop.SM = p4.SM
            lop.AM = p4.AM
            lop.WF = p4.WF
            lop.SS = p4.SS
            lop.CF = p4.CF


            lop.registered = p4.Registered()
            lop.favoriteside = p4.FavoriteSide()

            lop.dkstyle = p7.DK()
            lop.dribblestyle = p7.Dribble()
            lop.fkstyle = p7.FK()
            lop.goalceleb1 = p7.Goal1()
            lop.goalceleb2 = p7.Goal2()
            lop.pkstyle = p7.PK()
            ' The entry is appended only here, after the name, physique and every ability,
            ' position and motion getter has filled it.
            _ListOfPlayers.Add(lop)

            loop1 += 1
        Next
        ' Setting Sorted back to True sorts the collected names in place. Any later Add to this
        ' list then goes straight to its sorted position.
        listBoxSortetAlphaPlayer.Sorted = True

        'Leagues

        For x As Integer = 0 To 34

            ' Each league name block is copied as 76 bytes into a 77-byte buffer.
            Leagues = New Byte(76) {}
            ' The start offset is computed as a Double and turned into an Integer by CInt, which
            ' rounds a half to the nearest even number. For x = 2 the start is 3235544 + 153 =
            ' 3235697. For x = 1 it would be 3235620.5, which rounds to 3235620.
            Buffer.BlockCopy(playerArray, CInt(3235544 + x * 76.5), Leagues, 0, 76)

            ' League entries reuse the ListOfPlayers type but set only LeagueName, and they go
            ' into _ListOfLeagues rather than _ListOfPlayers.
            Dim lop As New ListOfPlayers()
            Dim player As PESLib.Player.Player = New PESLib.Player.Player(Leagues)
            Dim p3 As PESLib.Player.PlayerName = New PESLib.Player.PlayerName()

            lop.LeagueName = p3.Name()
            _ListOfLeagues.Add(lop)

            ' listBoxLeagues and listboxLeague1 receive the same name at the same index, so either
            ' list can be used to look up a league by position.
            Me.listBoxLeagues.Items.Add(p3.Name)
            Me.listboxLeague1.Items.Add(p3.Name)
            x += 1
        Next


        'Teams

        playerArray = File.ReadAllBytes(Me.TextBoxPfad_PES2010_OF.Text)

        ' Team names are read from 570-byte blocks starting at 2774812; for a = 2 the block starts
        ' at 2774812 + 1140 = 2775952. Each name also becomes a ListOfPlayers entry with only its
        ' name set, appended after the player entries in _ListOfPlayers.
        For a As Integer = 0 To 680

            Verein = New Byte(570) {}
            Buffer.BlockCopy(playerArray, 2774812 + a * 570, Verein, 0, 570)

            Dim player As PESLib.Player.Player = New PESLib.Player.Player(Verein)
            Dim p3 As PESLib.Player.PlayerName = New PESLib.Player.PlayerName()
            Me.listBoxTeams2.Items.Add(p3.Name)

            Dim lop As New ListOfPlayers()
            lop.name = p3.Name
            _ListOfPlayers.Add(lop)

            a += 1
        Next

        ' Setting the index raises listBoxTeams2's SelectedIndexChanged event now, before the
        ' ages, IDs, faces and the other lists below are loaded.
        Me.listBoxTeams2.SelectedIndex = 0

        'Banner

        ComboBoxBannerRelink.SelectedIndex = 0

        ' OpenFile opens the chosen file read-only. Each loop below sets an absolute position
        ' before reading, so no read depends on where the previous one left the stream.
        ' BinaryReader reads the UInt16 values little-endian.
        Dim bin As New BinaryReader(ofdlg.OpenFile, System.Text.Encoding.Default)

        ' One age byte per record, at 854 + n * 220, shown with 15 added. A Byte plus an Integer
        ' literal gives an Integer, so a stored 255 is listed as 270 rather than wrapping. A
        ' stored 10 is listed as 25, which the save handler turns back into 10.
        For PlayerAgex As Integer = 0 To 14264
            bin.BaseStream.Position = 854 + PlayerAgex * 220
            Me.listBoxPlayerAge.Items.Add(bin.ReadByte + 15)

        Next

        ' Player IDs are two bytes per record at 636 + n * 220. For n = 1, the read covers
        ' positions 856 and 857.
        For pN As Integer = 0 To 14264
            bin.BaseStream.Position = 636 + pN * 220
            Me.listBoxPlayerID.Items.Add(bin.ReadUInt16)

        Next

        'face
        For fL As Integer = 0 To 14264
            ' Face numbers are listed as the stored UInt16 plus 258, computed as an Integer, so a
            ' stored 0 appears as 258. comboBoxFaces later takes its choices from this list.
            bin.BaseStream.Position = 800 + fL * 220
            Me.listBoxFaces.Items.Add(bin.ReadUInt16 + 258)
        Next

        'hair
        For hL As Integer = 0 To 14264
            ' Hair numbers are listed as the stored UInt16 plus 3832, so a stored 5 appears as
            ' 3837. comboBoxHair later takes its choices from this list.
            bin.BaseStream.Position = 802 + hL * 220
            Me.listBoxHair.Items.Add(bin.ReadUInt16 + 3832)

        Next

        'Boots
        For bL As Integer = 0 To 14264
            ' Boot values are listed exactly as stored, two bytes per record at 840 + n * 220.
            bin.BaseStream.Position = 840 + bL * 220
            Me.listBoxBoots.Items.Add(bin.ReadUInt16)
        Next

        ' Short team names use the same 570-byte stride, starting at 2775932, which is 1120 bytes
        ' after the first team-name block. Their entries set only shirtname and are appended after
        ' the team-name entries in _ListOfPlayers.
        For a As Integer = 0 To 680

            Verein1 = New Byte(570) {}
            Buffer.BlockCopy(playerArray, 2775932 + a * 570, Verein1, 0, 570)

            Dim player As PESLib.Player.Player = New PESLib.Player.Player(Verein1)
            Dim p3 As PESLib.Player.PlayerName = New PESLib.Player.PlayerName()
            Me.listBoxTeamsShort.Items.Add(p3.Name)

            Dim lop As New ListOfPlayers()
            lop.shirtname = p3.Shirts
            _ListOfPlayers.Add(lop)

            a += 1
        Next

        For tName As Integer = 0 To 680
            ' Team IDs are two bytes with a 1896-byte stride. For tName = 3, the read is at
            ' 2016416 + 5688 = 2022104.
            bin.BaseStream.Position = 2016416 + tName * 1896
            Me.listBoxTeamID.Items.Add(bin.ReadUInt16)

        Next


        For cList As Integer = 0 To 399
            ' There are 400 chant bytes at a 140-byte stride. The last read is at 5204306 + 399 *
            ' 140 = 5260166, so a shorter file makes ReadByte throw EndOfStreamException.
            bin.BaseStream.Position = 5204306 + cList * 140
            Me.ListBoxLoadChants.Items.Add(bin.ReadByte)

        Next

        For cList As Integer = 0 To 340
            ' There are 341 home-stadium bytes at a 1140-byte stride. The last read is at 2775950
            ' + 340 * 1140 = 3163550.
            bin.BaseStream.Position = 2775950 + cList * 1140
            Me.listBoxHomeStadium.Items.Add(bin.ReadByte)

        Next

        ' Closing the reader also closes the stream that OpenFile returned.
        bin.Close()

        ' The face and hair pickers offer each value the file uses once.
        Me.comboBoxFaces.Items.Clear()
        ' Cast(Of Object) turns the non-generic item collection into a sequence that Distinct can
        ' use. Distinct compares the boxed Integers with Equals, so two records that both use face
        ' 300 add a single entry.
        Me.comboBoxFaces.Items.AddRange(Me.listBoxFaces.Items.Cast(Of Object)().Distinct().ToArray())
        Me.comboBoxHair.Items.Clear()
        Me.comboBoxHair.Items.AddRange(Me.listBoxHair.Items.Cast(Of Object)().Distinct().ToArray())

        ' This matches the BeginUpdate calls made before the lists were cleared, letting each list
        ' lay out and paint its new entries.
        Array.ForEach(loadedLists, Sub(list) list.EndUpdate())

        Try

            ' Setting SelectedIndex to 0 on an empty list throws ArgumentOutOfRangeException. The
            ' empty Catch swallows it, and every selection after the failing one is skipped.
            Me.listBoxPlayerList.SelectedIndex = 0
            Me.listBoxTeamList.SelectedIndex = 0
            Me.listBoxTeamID.SelectedIndex = 0
            Me.ListBoxLoadChants.SelectedIndex = 0

        Catch ex As Exception
        End Try



        ' These status texts are set whenever the handler gets this far. Any exception in the
        ' loading steps above would end the handler before they change.
        Me.labelloadof.Text = "OF load succesfully..."
        Me.labelLeagues3.Text = " 17 Leagues"
        Me.labelLoadKits.Text = "Kit´s Load succesfully..."
        Me.labelLoadSound.Text = "Sound Load succesfully..."
        Me.labelLoadKits1.Text = "Kit´s Load succesfully..."
        Me.labelLoadSound1.Text = "Sound Load succesfully..."

        Me.labelLoadOnlineDB.Text = "Player Data Load succesfully..."

        ' Each of the six language pairs copies only a checked state. An unchecked source check
        ' box leaves its target unchanged, so a target checked earlier stays checked.
        If Me.CheckBoxEng.Checked Then
            Me.checkBoxSelectEnglish.Checked = True
        End If

        If Me.CheckBoxFra.Checked Then
            Me.checkBoxSelectFrance.Checked = True
        End If

        If Me.CheckBoxGer.Checked Then
            Me.checkBoxSelectGerman.Checked = True
        End If

        If Me.CheckBoxIta.Checked Then
            Me.checkBoxSelectItaly.Checked = True
        End If

        If Me.CheckBoxSpa.Checked Then
            Me.checkBoxSelectSpain.Checked = True
        End If

        If Me.CheckBoxPor.Checked Then
            Me.checkBoxSelectPortugal.Checked = True
        End If
    

    End Sub

    ''' <summary>
    ''' Bound to four controls. It loads the file at the stored path into bin and runs six passes
    ''' over player records, each copying 220-byte windows through binaer and then rewriting the
    ''' whole file from bin. Finally it patches the selected player's age byte through a separate
    ''' stream.
    ''' </summary>
    Private Sub ButtonSaveOFNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveOFNew.Click, SaveOFToolStripMenuItem.Click, SaveToolStripMenuItem.Click, ButtonSavePlayerOF.Click

        ' An empty _ListOfPlayers means no file has been loaded, so there is no stored path to
        ' read, and the handler returns before touching the file.
        If _ListOfPlayers.Count = 0 Then
            Return
        End If

        Dim dlg As New SaveFileDialog

        With dlg

            .DefaultExt = "bin"
            .FileName = "*.*"
            .Filter = "Bin-File (*.*)|*.*"
            .FilterIndex = 1
            .OverwritePrompt = True
            .Title = "Datei speichern"

        End With


        ' bin is read from disk once here and carried through every pass, so each pass works on
        ' the bytes the previous pass left in bin.
        Dim bin As Byte() = File.ReadAllBytes(Me.TextBoxPfad_PES2010_OF.Text)

        ' binaer holds 221 bytes; each pass copies only the first 220 of them to and from bin.
        Dim binaer As Byte() = New Byte(220) {}
        ' The first pass covers records 0 up to the selected index. Each record's window at 682 +
        ' i * 220 is copied into binaer and a Player is built over it. The name, shirt name and
        ' spacing of the matching _ListOfPlayers entry are assigned through PlayerName, and binaer
        ' is copied back. When nothing is selected, SelectedIndex is -1 and the body never runs.
        For i As Integer = 0 To Me.listBoxPlayerList.SelectedIndex

            Dim player As ListOfPlayers = _ListOfPlayers(i)

            System.Buffer.BlockCopy(bin, 682 + i * 220, binaer, 0, 220)
            Dim p3 As New PESLib.Player.Player(binaer)
            Dim p4 As New PESLib.Player.PlayerName()

            p4.Name = player.name
            p4.Shirts = player.shirtname
            p4.Spacing = player.spacing

            ' Copying binaer back to the same offset keeps the record in place; bytes of bin
            ' outside this 220-byte window are left as they were.
            System.Buffer.BlockCopy(binaer, 0, bin, 682 + i * 220, 220)

            i += 1
        Next
        ' WriteAllBytes replaces the file's entire contents with bin, creating or truncating it as
        ' needed.
        System.IO.File.WriteAllBytes(Me.TextBoxPfad_PES2010_OF.Text, bin)


        ' This pass repeats the name, shirt name and spacing assignments, starting at record 1
        ' instead of 0.
        For i As Integer = 1 To Me.listBoxPlayerList.SelectedIndex

            Dim player As ListOfPlayers = _ListOfPlayers(i)

            System.Buffer.BlockCopy(bin, 682 + i * 220, binaer, 0, 220)
            Dim p3 As New PESLib.Player.Player(binaer)
            Dim p4 As New PESLib.Player.PlayerName()

            p4.Name = player.name
            p4.Shirts = player.shirtname
            p4.Spacing = player.spacing

            System.Buffer.BlockCopy(binaer, 0, bin, 682 + i * 220, 220)

            i += 1
        Next
        System.IO.File.WriteAllBytes(Me.TextBoxPfad_PES2010_OF.Text, bin)

        ' The physique pass uses windows at 688 + a * 220, for example 688 + 440 = 1128 for a = 2,
        ' and assigns height, weight and stronger foot from the entry.
        For a As Integer = 0 To Me.listBoxPlayerList.SelectedIndex

            Dim player As ListOfPlayers = _ListOfPlayers(a)

            System.Buffer.BlockCopy(bin, 688 + a * 220, binaer, 0, 220)
            Dim p3 As New PESLib.Player.Player(binaer)

            Dim p6 As New PESLib.Player.Physique
            p6.Height = player.height
            p6.Weigth = player.weight


            Dim p8 As PESLib.Player.BasicSettings = New PESLib.Player.BasicSettings()

            p8.StrongerFoot = player.strongerfoot


            System.Buffer.BlockCopy(binaer, 0, bin, 688 + a * 220, 220)

            a += 1
        Next
        System.IO.File.WriteAllBytes(Me.TextBoxPfad_PES2010_OF.Text, bin)

        ' This pass repeats the physique and stronger-foot assignments from record 1, over the
        ' same 688-based windows.
        For i As Integer = 1 To Me.listBoxPlayerList.SelectedIndex

            Dim player As ListOfPlayers = _ListOfPlayers(i)

            System.Buffer.BlockCopy(bin, 688 + i * 220, binaer, 0, 220)
            Dim p3 As New PESLib.Player.Player(binaer)

            Dim p6 As New PESLib.Player.Physique

            p6.Height = player.height
            p6.Weigth = player.weight


            Dim p8 As PESLib.Player.BasicSettings = New PESLib.Player.BasicSettings()

            p8.StrongerFoot = player.strongerfoot

            System.Buffer.BlockCopy(binaer, 0, bin, 688 + i * 220, 220)

            i += 1
        Next
        System.IO.File.WriteAllBytes(Me.TextBoxPfad_PES2010_OF.Text, bin)

        ' The main pass uses windows at 680 + c * 220. It assigns weak-foot values, condition,
        ' injury, positions, motion styles, special abilities and every ability from the entry's
        ' fields before copying binaer back.
        For c As Integer = 0 To Me.listBoxPlayerList.SelectedIndex

            Dim player As ListOfPlayers = _ListOfPlayers(c)


            System.Buffer.BlockCopy(bin, 680 + c * 220, binaer, 0, 220)
            Dim P3 As New PESLib.Player.Player(binaer)

            Dim ps2 As New PESLib.Player.Abilities()
            ps2.WeakFootAccurancy = player.weakfootacc
            ps2.WeakFootFreq = player.weakfootfreq
            ps2.Condition = player.condition

            Dim w As PESLib.Player.BasicSettings = New PESLib.Player.BasicSettings()
            w.Injury = player.injury

            Dim p4 As New PESLib.Player.Position()
            p4.FavoriteSide = player.favoriteside
            p4.Registered = player.registered

            p4.AM = player.AM
            p4.CB = player.CB
            p4.CF = player.CF
            p4.CM = player.CM
            p4.DM = player.DM
            p4.GK = player.GK
            p4.SB = player.SB
            p4.SM = player.SM
            p4.SS = player.SS
            p4.SW = player.SW
            p4.WB = player.WB
            p4.WF = player.WF


            Dim p7 As New PESLib.Player.Motion()
            p7.DK = player.dkstyle
            p7.Dribble = player.dribblestyle
            p7.FK = player.fkstyle
            p7.Goal1 = player.goalceleb1
            p7.Goal2 = player.goalceleb2
            p7.PK = player.pkstyle


            Dim p5 As New PESLib.Player.SpecialAbilities()
            p5.Dribbling = player.dribling
            p5.TacticalDribbling = player.tacticdrible

            p5.Position = player.positioning
            p5.Reaction = player.reaction
            p5.Playmaking = player.playmaking
            p5.Passing = player.passing
            p5.Scoring = player.scoring
            p5.Scoring1on1 = player.oneononescoring
            p5.PostPlayer = player.postplayer


            p5.DFPositioning = player.lines
            p5.LongShooting = player.midleshoot

            p5.Side = player.side
            p5.Centre = player.centre
            p5.Penalties = player.penalties
            p5.OneTouchPass = player.onetouchpass
            p5.Outside = player.outside
            p5.Marking = player.marking
            p5.SlideTackle = player.sliding
            p5.Covering = player.covering
            p5.DFControl = player.dlinecontrol
            p5.PenaltyStopper = player.penaltystop
            p5.Stopper1on1 = player.oneononestop
            p5.LongThrow = player.longthrow

            Dim p2 As New PESLib.Player.Abilities()

            p2.Attack = player.attack
            p2.Acceleration = player.acceleration
            p2.Aggression = player.aggression
            p2.Agility = player.agility
            p2.Body = player.body
            p2.Condition = player.condition
            p2.Defense = player.defence
            p2.DribbleAcc = player.dribleacc
            p2.DribbleSpeed = player.driblespeed
            p2.FKAcc = player.fkacc
            p2.GKSkill = player.gkskill
            p2.Header = player.header
            p2.Jump = player.jump
            p2.LongPassAcc = player.longpassacc
            p2.LongPassSpd = player.longpassspeed
            p2.Mentality = player.mentality
            p2.Response = player.response
            p2.ShootAcc = player.shotacc
            p2.ShootPower = player.shotpower
            p2.ShootTech = player.shottech
            p2.ShortPassAcc = player.shortpassacc
            p2.ShortPassSpd = player.shortpassspd
            p2.Stamina = player.stamina
            p2.Swerve = player.swerve
            p2.Teamwork = player.teamwork
            p2.Technique = player.technique
            p2.TopSpeed = player.topspeed

            p2.WeakFootAccurancy = player.weakfootacc
            p2.WeakFootFreq = player.weakfootfreq


            System.Buffer.BlockCopy(binaer, 0, bin, 680 + c * 220, 220)


            c += 1
        Next
        System.IO.File.WriteAllBytes(Me.TextBoxPfad_PES2010_OF.Text, bin)


        ' This pass repeats the main assignments from record 1. Here Abilities is filled before
        ' SpecialAbilities, the reverse of the pass above; both are complete before binaer is
        ' copied back.
        For c As Integer = 1 To Me.listBoxPlayerList.SelectedIndex

            Dim player As ListOfPlayers = _ListOfPlayers(c)


            System.Buffer.BlockCopy(bin, 680 + c * 220, binaer, 0, 220)
            Dim P3 As New PESLib.Player.Player(binaer)

            Dim ps2 As New PESLib.Player.Abilities()
            ps2.WeakFootAccurancy = player.weakfootacc
            ps2.WeakFootFreq = player.weakfootfreq
            ps2.Condition = player.condition

            Dim w As PESLib.Player.BasicSettings = New PESLib.Player.BasicSettings()
            w.Injury = player.injury

            Dim p4 As New PESLib.Player.Position()
            p4.FavoriteSide = player.favoriteside
            p4.Registered = player.registered

            p4.AM = player.AM
            p4.CB = player.CB
            p4.CF = player.CF
            p4.CM = player.CM
            p4.DM = player.DM
            p4.GK = player.GK
            p4.SB = player.SB
            p4.SM = player.SM
            p4.SS = player.SS
            p4.SW = player.SW
            p4.WB = player.WB
            p4.WF = player.WF


            Dim p7 As New PESLib.Player.Motion()
            p7.DK = player.dkstyle
            p7.Dribble = player.dribblestyle
            p7.FK = player.fkstyle
            p7.Goal1 = player.goalceleb1
            p7.Goal2 = player.goalceleb2
            p7.PK = player.pkstyle

            Dim p2 As New PESLib.Player.Abilities()

            p2.Attack = player.attack
            p2.Acceleration = player.acceleration
            p2.Aggression = player.aggression
            p2.Agility = player.agility
            p2.Body = player.body
            p2.Condition = player.condition
            p2.Defense = player.defence
            p2.DribbleAcc = player.dribleacc
            p2.DribbleSpeed = player.driblespeed
            p2.FKAcc = player.fkacc
            p2.GKSkill = player.gkskill
            p2.Header = player.header
            p2.Jump = player.jump
            p2.LongPassAcc = player.longpassacc
            p2.LongPassSpd = player.longpassspeed
            p2.Mentality = player.mentality
            p2.Response = player.response
            p2.ShootAcc = player.shotacc
            p2.ShootPower = player.shotpower
            p2.ShootTech = player.shottech
            p2.ShortPassAcc = player.shortpassacc
            p2.ShortPassSpd = player.shortpassspd
            p2.Stamina = player.stamina
            p2.Swerve = player.swerve
            p2.Teamwork = player.teamwork
            p2.Technique = player.technique
            p2.TopSpeed = player.topspeed

            p2.WeakFootAccurancy = player.weakfootacc
            p2.WeakFootFreq = player.weakfootfreq

            Dim p5 As New PESLib.Player.SpecialAbilities()
            p5.Dribbling = player.dribling
            p5.TacticalDribbling = player.tacticdrible

            p5.Position = player.positioning
            p5.Reaction = player.reaction
            p5.Playmaking = player.playmaking
            p5.Passing = player.passing
            p5.Scoring = player.scoring
            p5.Scoring1on1 = player.oneononescoring
            p5.PostPlayer = player.postplayer


            p5.DFPositioning = player.lines
            p5.LongShooting = player.midleshoot

            p5.Side = player.side
            p5.Centre = player.centre
            p5.Penalties = player.penalties
            p5.OneTouchPass = player.onetouchpass
            p5.Outside = player.outside
            p5.Marking = player.marking
            p5.SlideTackle = player.sliding
            p5.Covering = player.covering
            p5.DFControl = player.dlinecontrol
            p5.PenaltyStopper = player.penaltystop
            p5.Stopper1on1 = player.oneononestop
            p5.LongThrow = player.longthrow

            System.Buffer.BlockCopy(binaer, 0, bin, 680 + c * 220, 220)


            c += 1
        Next

        System.IO.File.WriteAllBytes(Me.TextBoxPfad_PES2010_OF.Text, bin)

        ' The age is written only after the last WriteAllBytes. Each WriteAllBytes rewrites the
        ' whole file from bin, which still holds the old age byte, so patching the age any earlier
        ' would be overwritten. The stream also has to be closed before the next WriteAllBytes on
        ' this path.
        ' CByte throws if the text is not a whole number from 0 to 255, before the file is
        ' opened.
        Dim newage As Byte = CByte(Me.textBoxAge.Text)
        ' FileMode.Open needs an existing file and throws FileNotFoundException otherwise. With
        ' the default read-write access, the file keeps its length and contents, and only the byte
        ' written below changes.
        Dim bw As BinaryWriter = New BinaryWriter(File.Open(Me.TextBoxPfad_PES2010_OF.Text, FileMode.Open))

        ' The range starts and ends at the selected index, so the body runs once. For index 3, the
        ' age byte is at 854 + 660 = 1514.
        For loop3 As Integer = Me.listBoxPlayerList.SelectedIndex To Me.listBoxPlayerList.SelectedIndex


            bw.BaseStream.Position = 854 + loop3 * 220
            ' Subtracting 15 gives an Integer, and And &HFF folds it back into one byte. For
            ' example, 25 is stored as 10, and 14 is stored as 255.
            bw.Write(CByte((newage - 15) And &HFF))


        Next
        ' Closing the writer flushes the age byte to disk and releases the file.
        bw.Close()


        ' The message appears only when every pass and the age write have completed; an exception
        ' in any of them ends the handler first.
        MessageBox.Show("Player saved...", "Done...", MessageBoxButtons.OK)

    End Sub

End Class
