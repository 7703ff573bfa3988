' Handlers on Form1 that write edited values back into binary files in place, plus a few small
' menu and timer actions. The radar save reads six spinner values from FormColor and passes them
' through NumberBaseConverter to build two 16-bit codes. It writes both codes into the selected
' team's 388-byte record in the file named in FilePathTextBox. The player save loads
' Temp\tempd.bin from the startup folder into memory, walks its 220-byte player windows in several
' passes, and writes the buffer back before patching the selected player's age byte directly into
' the same file. The FormColor text boxes hold intermediate strings between steps, so they are
' cleared after each radar save.
Imports System.IO
Imports color = WindowsApplication18.FormColor

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs for both Button7 and ButtonSaveRadarDB. It builds two codes the same way, three spinner
    ''' values each, and writes each code as two bytes at a fixed position in the selected team's
    ''' record.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click, ButtonSaveRadarDB.Click
        ' With no team selected there is no record to write the codes into.
        If listBoxTeamList.SelectedIndex < 0 Then Return
        ' FileMode.Open requires the file to exist and opens it for reading and writing, so the
        ' writes below overwrite bytes in place rather than recreating the file.
        Dim bw As New BinaryWriter(File.Open(FilePathTextBox.Text, FileMode.Open))
        color.TextBox12.Text = color.NumericUpDown7.Text
        ' The staged text is converted to a number and divided by the constant. The quotient is
        ' kept as text in NumericUpDown11 and fed to binäreZahl on the next line. Text that is not
        ' numeric makes this implicit conversion throw.
        color.NumericUpDown11.Text = (color.TextBox12.Text / 8.225806451612904)
        Dim converter As New NumberBaseConverter
        color.TextBox12.Text = converter.binäreZahl(color.NumericUpDown11.Text)
        ' The string is padded on the right, not the left, until it is five characters long. For
        ' example, "101" gets "00" appended and becomes "10100". A string of five or more
        ' characters is left unchanged.
        If color.TextBox12.Text.Length() = 0 Then
            color.TextBox12.Text = color.TextBox12.Text & "00000"
        ElseIf color.TextBox12.Text.Length() = 1 Then
            color.TextBox12.Text = color.TextBox12.Text & "0000"
        ElseIf color.TextBox12.Text.Length() = 2 Then
            color.TextBox12.Text = color.TextBox12.Text & "000"
        ElseIf color.TextBox12.Text.Length() = 3 Then
            color.TextBox12.Text = color.TextBox12.Text & "00"
        ElseIf color.TextBox12.Text.Length() = 4 Then
            color.TextBox12.Text = color.TextBox12.Text & "0"
        End If
        ' Appends the first piece to whatever TextBox13 already holds. The clearing at the end of
        ' this handler is what makes each click start from an empty string.
        color.TextBox13.Text = color.TextBox13.Text & color.TextBox12.Text
        ' The same scaling and right-padding repeat for NumericUpDown6, staged in TextBox14, and
        ' its piece follows the first one.
        color.TextBox14.Text = color.NumericUpDown6.Text
        color.NumericUpDown12.Text = (color.TextBox14.Text / 8.225806451612904)
        color.TextBox14.Text = converter.binäreZahl(color.NumericUpDown12.Text)
        If color.TextBox14.Text.Length() = 0 Then
            color.TextBox14.Text = color.TextBox14.Text & "00000"
        ElseIf color.TextBox14.Text.Length() = 1 Then
            color.TextBox14.Text = color.TextBox14.Text & "0000"
        ElseIf color.TextBox14.Text.Length() = 2 Then
            color.TextBox14.Text = color.TextBox14.Text & "000"
        ElseIf color.TextBox14.Text.Length() = 3 Then
            color.TextBox14.Text = color.TextBox14.Text & "00"
        ElseIf color.TextBox14.Text.Length() = 4 Then
            color.TextBox14.Text = color.TextBox14.Text & "0"
        End If
        color.TextBox13.Text = color.TextBox13.Text & color.TextBox14.Text
        ' The third piece comes from NumericUpDown5 through TextBox15, padded the same way.
        color.TextBox15.Text = color.NumericUpDown5.Text
        color.NumericUpDown13.Text = (color.TextBox15.Text / 8.225806451612904)
        color.TextBox15.Text = converter.binäreZahl(color.NumericUpDown13.Text)
        If color.TextBox15.Text.Length() = 0 Then
            color.TextBox15.Text = color.TextBox15.Text & "00000"
        ElseIf color.TextBox15.Text.Length() = 1 Then
            color.TextBox15.Text = color.TextBox15.Text & "0000"
        ElseIf color.TextBox15.Text.Length() = 2 Then
            color.TextBox15.Text = color.TextBox15.Text & "000"
        ElseIf color.TextBox15.Text.Length() = 3 Then
            color.TextBox15.Text = color.TextBox15.Text & "00"
        ElseIf color.TextBox15.Text.Length() = 4 Then
            color.TextBox15.Text = color.TextBox15.Text & "0"
        End If
        color.TextBox13.Text = color.TextBox13.Text & color.TextBox15.Text
        ' With three five-character pieces, the trailing "1" makes a 16-character string. It reads
        ' as the NumericUpDown7 piece, then the NumericUpDown6 piece, then the NumericUpDown5
        ' piece, then the 1.
        color.TextBox13.Text = color.TextBox13.Text & "1"

        ' dezimalZahl turns the assembled string into the first code's text. That text must later
        ' parse as a UInt16 from 0 to 65535.
        color.TextBox16.Text = converter.dezimalZahl(color.TextBox13.Text)

        ' The second code repeats the same steps with NumericUpDown8, 9 and 10, staged in
        ' TextBox21, TextBox19 and TextBox18 and assembled in TextBox20.
        color.TextBox21.Text = color.NumericUpDown8.Text
        color.NumericUpDown16.Text = (color.TextBox21.Text / 8.225806451612904)
        color.TextBox21.Text = converter.binäreZahl(color.NumericUpDown16.Text)
        If color.TextBox21.Text.Length() = 0 Then
            color.TextBox21.Text = color.TextBox21.Text & "00000"
        ElseIf color.TextBox21.Text.Length() = 1 Then
            color.TextBox21.Text = color.TextBox21.Text & "0000"
        ElseIf color.TextBox21.Text.Length() = 2 Then
            color.TextBox21.Text = color.TextBox21.Text & "000"
        ElseIf color.TextBox21.Text.Length() = 3 Then
            color.TextBox21.Text = color.TextBox21.Text & "00"
        ElseIf color.TextBox21.Text.Length() = 4 Then
            color.TextBox21.Text = color.TextBox21.Text & "0"
        End If
        color.TextBox20.Text = color.TextBox20.Text & color.TextBox21.Text
        color.TextBox19.Text = color.NumericUpDown9.Text
        color.NumericUpDown15.Text = (color.TextBox19.Text / 8.225806451612904)
        color.TextBox19.Text = converter.binäreZahl(color.NumericUpDown15.Text)
        If color.TextBox19.Text.Length() = 0 Then
            color.TextBox19.Text = color.TextBox19.Text & "00000"
        ElseIf color.TextBox19.Text.Length() = 1 Then
            color.TextBox19.Text = color.TextBox19.Text & "0000"
        ElseIf color.TextBox19.Text.Length() = 2 Then
            color.TextBox19.Text = color.TextBox19.Text & "000"
        ElseIf color.TextBox19.Text.Length() = 3 Then
            color.TextBox19.Text = color.TextBox19.Text & "00"
        ElseIf color.TextBox19.Text.Length() = 4 Then
            color.TextBox19.Text = color.TextBox19.Text & "0"
        End If
        color.TextBox20.Text = color.TextBox20.Text & color.TextBox19.Text
        color.TextBox18.Text = color.NumericUpDown10.Text
        color.NumericUpDown14.Text = (color.TextBox18.Text / 8.225806451612904)
        color.TextBox18.Text = converter.binäreZahl(color.NumericUpDown14.Text)
        If color.TextBox18.Text.Length() = 0 Then
            color.TextBox18.Text = color.TextBox18.Text & "00000"
        ElseIf color.TextBox18.Text.Length() = 1 Then
            color.TextBox18.Text = color.TextBox18.Text & "0000"
        ElseIf color.TextBox18.Text.Length() = 2 Then
            color.TextBox18.Text = color.TextBox18.Text & "000"
        ElseIf color.TextBox18.Text.Length() = 3 Then
            color.TextBox18.Text = color.TextBox18.Text & "00"
        ElseIf color.TextBox18.Text.Length() = 4 Then
            color.TextBox18.Text = color.TextBox18.Text & "0"
        End If
        color.TextBox20.Text = color.TextBox20.Text & color.TextBox18.Text
        ' As with the first code, the closing "1" gives a 16-character string when every piece is
        ' five characters.
        color.TextBox20.Text = color.TextBox20.Text & "1"

        ' TextBox17 receives the second code's text, which is written first in the loop below.
        color.TextBox17.Text = converter.dezimalZahl(color.TextBox20.Text)
        ' This loop makes a single pass for the selected team.
        For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex Step +1
            ' Team records are 388 bytes apart, and the second code sits 192 bytes before the
            ' first. For team index 2 it lands at 1861322 + 776 = 1862098, and the first code at
            ' 1862290.
            bw.BaseStream.Position = 1861322 + (i * 388)
            ' CType to UInt16 throws unless the text is a whole number from 0 to 65535.
            ' BinaryWriter then writes the value as two bytes, low byte first.
            Dim secondCode = CType(color.TextBox17.Text, UInt16)
            bw.Write(secondCode)


            bw.BaseStream.Position = 1861514 + (i * 388)
            ' This conversion runs only after the second code has already been written.
            Dim firstCode = CType(color.TextBox16.Text, UInt16)
            bw.Write(firstCode)
        Next
        ' Closing flushes both writes to the file and releases it for other handlers.
        bw.Close()
        ' Every scratch box is emptied so the next save does not pick up stale text. TextBox13 and
        ' TextBox20 are built by appending, so old contents would otherwise sit in front of the
        ' new pieces.
        color.TextBox17.Text = ""
        color.TextBox20.Text = ""
        color.TextBox18.Text = ""
        color.TextBox19.Text = ""
        color.TextBox21.Text = ""
        color.TextBox12.Text = ""
        color.TextBox13.Text = ""
        color.TextBox14.Text = ""
        color.TextBox15.Text = ""
        color.TextBox16.Text = ""
        bw.Close()

    End Sub
    ''' <summary>
    ''' Opens Docs\Readme.txt under the startup folder with the program the shell associates with
    ''' text files. Process.Start throws if the file cannot be found.
    ''' </summary>
    Private Sub ReadMeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadMeToolStripMenuItem.Click
        System.Diagnostics.Process.Start(System.Windows.Forms.Application.StartupPath() & ("\Docs\Readme.txt"))
    End Sub
    ''' <summary>
    ''' Shared by the Save menu item and ButtonSavePlayerOnlineDB. All passes edit one in-memory
    ''' copy of tempd.bin, and the file is written after each group of passes ends.
    ''' </summary>
    Private Sub SaveToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem1.Click, ButtonSavePlayerOnlineDB.Click
        ' With no players loaded, the handler returns before touching tempd.bin.
        If _ListOfPlayers.Count = 0 Then Exit Sub

        ' ReadAllBytes loads the whole file. Every 220-byte window below must lie inside it, or
        ' BlockCopy throws.
        Dim fullDb As Byte() = File.ReadAllBytes(Application.StartupPath & "\Temp\tempd.bin")
        ' New Byte(220) gives 221 elements because the VB bound is the last index. Only the first
        ' 220 are copied to and from the file.
        Dim myPlayerData As Byte() = New Byte(220) {}

        Dim basicData As PESLib.Player.BasicSettings
        Dim nameData As PESLib.Player.PlayerName
        Dim physiqueData As PESLib.Player.Physique
        Dim abilityData As PESLib.Player.Abilities
        Dim positionData As PESLib.Player.Position
        Dim motionData As PESLib.Player.Motion
        Dim specialData As PESLib.Player.SpecialAbilities

        Dim player As PESLib.Player.Player
        Dim Name As ListOfPlayers

        ' Together with the offset += 1 at the end of the body, this loop visits offsets 0, 2, 4
        ' and so on up to the last player of listBoxPlayerList, whose entries come first in
        ' _ListOfPlayers.
        For offset As Integer = 0 To listBoxPlayerList.Items.Count - 1 Step +1
            ' _ListOfPlayers is indexed with the same counter as listBoxPlayerList, so it must
            ' hold an entry for every index the loop reaches.
            Name = _ListOfPlayers(offset)
            ' The window for an index starts at &H12A + offset * 220. For offset 2 that is 298 +
            ' 440 = 738, and its 220 bytes run through 957.
            System.Buffer.BlockCopy(fullDb, &H12A + (offset * 220), myPlayerData, 0, 220)

            player = New PESLib.Player.Player(myPlayerData)
            nameData = New PESLib.Player.PlayerName

            ' The name and basic-settings objects are filled from the list entry's fields for this
            ' index.
            nameData.Name = Name.name
            nameData.Shirts = Name.shirtname
            nameData.Spacing = Name.spacing
            basicData = New PESLib.Player.BasicSettings
            basicData.Injury = Name.injury
            basicData.Nationality = Name.nationality
            ' The buffer goes back to the same window it was read from, so fullDb receives
            ' whatever myPlayerData holds at this point.
            System.Buffer.BlockCopy(myPlayerData, 0, fullDb, &H12A + (offset * 220), 220)
            offset += 1
        Next

        Dim player1 As PESLib.Player.Player

        Dim Nationality As ListOfPlayers

        ' This pass uses windows based at &H130 (304), six bytes past the name pass. For offset 2
        ' the window begins at 744.
        For offset As Integer = 0 To listBoxPlayerList.Items.Count - 1 Step +1

            Nationality = _ListOfPlayers(offset)
            System.Buffer.BlockCopy(fullDb, &H130 + (offset * 220), myPlayerData, 0, 220)

            player1 = New PESLib.Player.Player(myPlayerData)
            basicData = New PESLib.Player.BasicSettings

            basicData.Nationality = Nationality.nationality
            physiqueData = New PESLib.Player.Physique
            ' Height and weight come from the same list entry. The PESLib property is spelled
            ' Weigth.
            physiqueData.Height = Nationality.height
            physiqueData.Weigth = Nationality.weight
            System.Buffer.BlockCopy(myPlayerData, 0, fullDb, &H130 + (offset * 220), 220)
            offset += 1
        Next
        Dim player2 As PESLib.Player.Player

        Dim NationalityTeam As ListOfPlayers

        ' The base &H132 (306) is eight bytes past the name pass. For offset 2 the window begins
        ' at 746.
        For offset As Integer = 0 To listBoxPlayerList.Items.Count - 1 Step +1

            NationalityTeam = _ListOfPlayers(offset)
            System.Buffer.BlockCopy(fullDb, &H132 + (offset * 220), myPlayerData, 0, 220)

            player2 = New PESLib.Player.Player(myPlayerData)
            basicData = New PESLib.Player.BasicSettings

            basicData.Nationality = NationalityTeam.nationality


            System.Buffer.BlockCopy(myPlayerData, 0, fullDb, &H132 + (offset * 220), 220)
            offset += 1
        Next

        Dim player3 As PESLib.Player.Player

        Dim Teams As ListOfPlayers

        ' The abilities, position, motion and special-ability pass uses the lowest base, &H128
        ' (296). For offset 2 it starts at 736.
        For offset As Integer = 0 To listBoxPlayerList.Items.Count - 1 Step +1

            Teams = _ListOfPlayers(offset)
            System.Buffer.BlockCopy(fullDb, &H128 + (offset * 220), myPlayerData, 0, 220)

            player3 = New PESLib.Player.Player(myPlayerData)
            abilityData = New PESLib.Player.Abilities

            ' Each ability property takes the list entry field of matching meaning, though
            ' spellings differ: defence feeds Defense, and dribleacc feeds DribbleAcc.
            abilityData.Attack = Teams.attack
            abilityData.Acceleration = Teams.acceleration
            abilityData.Aggression = Teams.aggression
            abilityData.Agility = Teams.agility
            abilityData.Body = Teams.body
            abilityData.Condition = Teams.condition
            abilityData.Defense = Teams.defence
            abilityData.DribbleAcc = Teams.dribleacc
            abilityData.DribbleSpeed = Teams.driblespeed
            abilityData.FKAcc = Teams.fkacc
            abilityData.GKSkill = Teams.gkskill
            abilityData.Header = Teams.header
            abilityData.Jump = Teams.jump
            abilityData.LongPassAcc = Teams.longpassacc
            abilityData.LongPassSpd = Teams.longpassspeed
            abilityData.Mentality = Teams.mentality
            abilityData.Response = Teams.response
            abilityData.ShootAcc = Teams.shotacc
            abilityData.ShootPower = Teams.shotpower
            abilityData.ShootTech = Teams.shottech
            abilityData.ShortPassAcc = Teams.shortpassacc
            abilityData.ShortPassSpd = Teams.shortpassspd
            abilityData.Stamina = Teams.stamina
            abilityData.Swerve = Teams.swerve
            abilityData.Teamwork = Teams.teamwork
            abilityData.Technique = Teams.technique
            abilityData.TopSpeed = Teams.topspeed
            abilityData.WeakFootAccurancy = Teams.weakfootacc
            abilityData.WeakFootFreq = Teams.weakfootfreq

            basicData = New PESLib.Player.BasicSettings
            ' StrongerFoot is the only basic setting this pass assigns.
            basicData.StrongerFoot = Teams.strongerfoot

            positionData = New PESLib.Player.Position
            positionData.FavoriteSide = Teams.favoriteside
            positionData.Registered = Teams.registered
            positionData.AM = Teams.AM
            positionData.CB = Teams.CB
            positionData.CF = Teams.CF
            positionData.CM = Teams.CM
            positionData.DM = Teams.DM
            positionData.GK = Teams.GK
            positionData.SB = Teams.SB
            positionData.SM = Teams.SM
            positionData.SS = Teams.SS
            positionData.SW = Teams.SW
            positionData.WB = Teams.WB
            positionData.WF = Teams.WF

            motionData = New PESLib.Player.Motion
            motionData.DK = Teams.dkstyle
            motionData.Dribble = Teams.dribblestyle
            motionData.FK = Teams.fkstyle
            motionData.PK = Teams.pkstyle

            specialData = New PESLib.Player.SpecialAbilities
            ' Several special-ability fields carry different names in the list entry. For example,
            ' lines feeds DFPositioning, midleshoot feeds LongShooting, and tacticdrible feeds
            ' TacticalDribbling.
            specialData.Centre = Teams.centre
            specialData.Covering = Teams.covering
            specialData.DFControl = Teams.dlinecontrol
            specialData.DFPositioning = Teams.lines
            specialData.Dribbling = Teams.dribling
            specialData.LongShooting = Teams.midleshoot
            specialData.LongThrow = Teams.longthrow
            specialData.Marking = Teams.marking
            specialData.OneTouchPass = Teams.onetouchpass
            specialData.Outside = Teams.outside
            specialData.Passing = Teams.passing
            specialData.Penalties = Teams.penalties
            specialData.PenaltyStopper = Teams.penaltystop
            specialData.Playmaking = Teams.playmaking
            specialData.Position = Teams.positioning
            specialData.PostPlayer = Teams.postplayer
            specialData.Reaction = Teams.reaction
            specialData.Scoring = Teams.scoring
            specialData.Scoring1on1 = Teams.oneononescoring
            specialData.Side = Teams.side
            specialData.SlideTackle = Teams.sliding
            specialData.Stopper1on1 = Teams.oneononestop
            specialData.TacticalDribbling = Teams.tacticdrible
            System.Buffer.BlockCopy(myPlayerData, 0, fullDb, &H128 + (offset * 220), 220)
            offset += 1
        Next
        ' The even-index passes are saved before the odd-index passes start. If a later pass
        ' throws, the file already holds this state.
        File.WriteAllBytes(Application.StartupPath & "\Temp\tempd.bin", fullDb)
        ' Starting at 1 with the same step of two, these passes visit the odd offsets 1, 3, 5 and
        ' so on that the passes above skipped. With a single player, none of them run.
        For offset As Integer = 1 To listBoxPlayerList.Items.Count - 1 Step +1
            ' The odd passes repeat the name, nationality and abilities passes with the same bases
            ' and keep editing the same fullDb buffer. There is no odd pass with the &H132 base.
            Name = _ListOfPlayers(offset)
            System.Buffer.BlockCopy(fullDb, &H12A + (offset * 220), myPlayerData, 0, 220)

            player = New PESLib.Player.Player(myPlayerData)

            nameData = New PESLib.Player.PlayerName

            nameData.Name = Name.name
            nameData.Shirts = Name.shirtname
            nameData.Spacing = Name.spacing
            basicData = New PESLib.Player.BasicSettings
            basicData.Injury = Name.injury
            basicData.Nationality = Name.nationality
            System.Buffer.BlockCopy(myPlayerData, 0, fullDb, &H12A + (offset * 220), 220)
            offset += 1
        Next
        For offset As Integer = 1 To listBoxPlayerList.Items.Count - 1 Step +1

            Nationality = _ListOfPlayers(offset)
            System.Buffer.BlockCopy(fullDb, &H130 + (offset * 220), myPlayerData, 0, 220)

            player1 = New PESLib.Player.Player(myPlayerData)
            basicData = New PESLib.Player.BasicSettings

            basicData.Nationality = Nationality.nationality
            physiqueData = New PESLib.Player.Physique
            physiqueData.Height = Nationality.height
            physiqueData.Weigth = Nationality.weight
            System.Buffer.BlockCopy(myPlayerData, 0, fullDb, &H130 + (offset * 220), 220)
            offset += 1
        Next

        For offset As Integer = 1 To listBoxPlayerList.Items.Count - 1 Step +1

            Teams = _ListOfPlayers(offset)
            System.Buffer.BlockCopy(fullDb, &H128 + (offset * 220), myPlayerData, 0, 220)

            player3 = New PESLib.Player.Player(myPlayerData)
            abilityData = New PESLib.Player.Abilities


            abilityData.Attack = Teams.attack
            abilityData.Acceleration = Teams.acceleration
            abilityData.Aggression = Teams.aggression
            abilityData.Agility = Teams.agility
            abilityData.Body = Teams.body
            abilityData.Condition = Teams.condition
            abilityData.Defense = Teams.defence
            abilityData.DribbleAcc = Teams.dribleacc
            abilityData.DribbleSpeed = Teams.driblespeed
            abilityData.FKAcc = Teams.fkacc
            abilityData.GKSkill = Teams.gkskill
            abilityData.Header = Teams.header
            abilityData.Jump = Teams.jump
            abilityData.LongPassAcc = Teams.longpassacc
            abilityData.LongPassSpd = Teams.longpassspeed
            abilityData.Mentality = Teams.mentality
            abilityData.Response = Teams.response
            abilityData.ShootAcc = Teams.shotacc
            abilityData.ShootPower = Teams.shotpower
            abilityData.ShootTech = Teams.shottech
            abilityData.ShortPassAcc = Teams.shortpassacc
            abilityData.ShortPassSpd = Teams.shortpassspd
            abilityData.Stamina = Teams.stamina
            abilityData.Swerve = Teams.swerve
            abilityData.Teamwork = Teams.teamwork
            abilityData.Technique = Teams.technique
            abilityData.TopSpeed = Teams.topspeed
            abilityData.WeakFootAccurancy = Teams.weakfootacc
            abilityData.WeakFootFreq = Teams.weakfootfreq

            basicData = New PESLib.Player.BasicSettings
            basicData.StrongerFoot = Teams.strongerfoot

            positionData = New PESLib.Player.Position
            positionData.FavoriteSide = Teams.favoriteside
            positionData.Registered = Teams.registered
            positionData.AM = Teams.AM
            positionData.CB = Teams.CB
            positionData.CF = Teams.CF
            positionData.CM = Teams.CM
            positionData.DM = Teams.DM
            positionData.GK = Teams.GK
            positionData.SB = Teams.SB
            positionData.SM = Teams.SM
            positionData.SS = Teams.SS
            positionData.SW = Teams.SW
            positionData.WB = Teams.WB
            positionData.WF = Teams.WF

            motionData = New PESLib.Player.Motion
            motionData.DK = Teams.dkstyle
            motionData.Dribble = Teams.dribblestyle
            motionData.FK = Teams.fkstyle
            motionData.PK = Teams.pkstyle

            specialData = New PESLib.Player.SpecialAbilities
            specialData.Centre = Teams.centre
            specialData.Covering = Teams.covering
            specialData.DFControl = Teams.dlinecontrol
            specialData.DFPositioning = Teams.lines
            specialData.Dribbling = Teams.dribling
            specialData.LongShooting = Teams.midleshoot
            specialData.LongThrow = Teams.longthrow
            specialData.Marking = Teams.marking
            specialData.OneTouchPass = Teams.onetouchpass
            specialData.Outside = Teams.outside
            specialData.Passing = Teams.passing
            specialData.Penalties = Teams.penalties
            specialData.PenaltyStopper = Teams.penaltystop
            specialData.Playmaking = Teams.playmaking
            specialData.Position = Teams.positioning
            specialData.PostPlayer = Teams.postplayer
            specialData.Reaction = Teams.reaction
            specialData.Scoring = Teams.scoring
            specialData.Scoring1on1 = Teams.oneononescoring
            specialData.Side = Teams.side
            specialData.SlideTackle = Teams.sliding
            specialData.Stopper1on1 = Teams.oneononestop
            specialData.TacticalDribbling = Teams.tacticdrible
            System.Buffer.BlockCopy(myPlayerData, 0, fullDb, &H128 + (offset * 220), 220)
            offset += 1
        Next
        ' This write saves the buffer with every pass applied. It must come before the age patch
        ' below, because writing fullDb afterwards would put the old byte back over the new age.
        File.WriteAllBytes(Application.StartupPath & "\Temp\tempd.bin", fullDb)
        ' With no player selected there is no age to write.
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        ' CType to Byte throws if the text is not numeric or is outside 0 to 255, before the file
        ' is opened.
        Dim age = CType(textBoxAge.Text, Byte)

        ' FileMode.Open needs the file to exist, which the write above ensures. The writer changes
        ' only the bytes it touches.
        Dim bw As New BinaryWriter(File.Open(Application.StartupPath & "\Temp\tempd.bin", FileMode.Open))

        For i As Integer = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex Step +1
            ' The age byte for player i sits at 470 + i * 220. For selected index 3 that is 470 +
            ' 660 = 1130, which is 174 bytes into the window the &H128 pass uses.
            bw.BaseStream.Position = 470 + (i * 220)
            ' One byte, as the OF save writes it: an age of 25 writes 10, and 14 writes 255.
            bw.Write(CByte((age - 15) And &HFF))

        Next
        ' Closing flushes the single byte to the file and frees it.
        bw.Close()

    End Sub
    ''' <summary>
    ''' From 0 the bar takes 50 ticks to reach 100, and then it starts again at 0. For example, 98
    ''' goes to 100 and is reset to 0 on the same tick. A bar OpenOF left full stays within its
    ''' Maximum and is reset the same way.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Math.Min caps the new value at 100, so a step from 99 gives 100 rather than 101.
        ProgressBar1.Value = Math.Min(ProgressBar1.Value + 2, 100)
        If ProgressBar1.Value >= 100 Then
            ProgressBar1.Value = 0
        End If
    End Sub
    ''' <summary>
    ''' Launches reg\reg.bat under the startup folder through the shell. The handler returns at once
    ''' without waiting for the batch file to finish.
    ''' </summary>
    Private Sub ZLiBRegToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZLiBRegToolStripMenuItem.Click
        System.Diagnostics.Process.Start(System.Windows.Forms.Application.StartupPath() & ("\reg\reg.bat"))
    End Sub

End Class
