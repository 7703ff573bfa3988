Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private _playerFields As Dictionary(Of Control, String)

    ''' <summary>
    ''' The editor controls that each show and store one ListOfPlayers field: a text box its text,
    ''' a combo box its SelectedIndex, a check box its Checked state.
    ''' </summary>
    Private Function PlayerFields() As Dictionary(Of Control, String)
        If _playerFields Is Nothing Then
            _playerFields = New Dictionary(Of Control, String) From {
                {textBoxPlayerName, "name"}, {textBoxPlayerShirtName, "shirtname"}, {textBoxPlayerSpacing, "spacing"},
                {textBoxHeight, "height"}, {textBoxWeight, "weight"}, {textBoxCommentary, "commentary"},
                {textBoxAttack, "attack"}, {textBoxDefence, "defence"}, {textBoxBalance, "body"}, {textBoxStamina, "stamina"},
                {textBoxSpeed, "topspeed"}, {textBoxAcc, "acceleration"}, {textBoxResponse, "response"}, {textBoxAgility, "agility"},
                {textBoxDribleAcc, "dribleacc"}, {textBoxDribleSpd, "driblespeed"}, {textBoxShortPassAcc, "shortpassacc"},
                {textBoxShortPassSpd, "shortpassspd"}, {textBoxLongPassAcc, "longpassacc"}, {textBoxLongPassSpd, "longpassspeed"},
                {textBoxShotAcc, "shotacc"}, {textBoxShotPwr, "shotpower"}, {textBoxShotTech, "shottech"}, {textBoxFKAcc, "fkacc"},
                {textBoxSwerveCurving, "swerve"}, {textBoxHeading, "header"}, {textBoxJump, "jump"}, {textBoxTechnique, "technique"},
                {textBoxAgression, "aggression"}, {textBoxMentality, "mentality"}, {textBoxGKSkill, "gkskill"}, {textBoxTeamWork, "teamwork"},
                {comboBoxFoot, "strongerfoot"}, {comboBoxFavSide, "favoriteside"}, {comboBoxInjuryTolerancy, "injury"},
                {comboBoxCondition, "condition"}, {comboBoxWeakFootAcc, "weakfootacc"}, {comboBoxWeakFootFreq, "weakfootfreq"},
                {comboBoxRegPosition, "registered"}, {comboBoxDKStyle, "dkstyle"}, {comboBoxDribbleStyle, "dribblestyle"},
                {comboBoxFKStyle, "fkstyle"}, {comboBoxPKStyle, "pkstyle"}, {comboBoxGoalCeleb1, "goalceleb1"},
                {comboBoxGoalCeleb2, "goalceleb2"}, {comboBoxNationality, "nationality"},
                {checkBoxPosGK, "GK"}, {checkBoxPosSW, "SW"}, {checkBoxPosCB, "CB"}, {checkBoxPosSB, "SB"}, {checkBoxPosDM, "DM"},
                {checkBoxPosWB, "WB"}, {checkBoxPosCM, "CM"}, {checkBoxPosSM, "SM"}, {checkBoxPosAM, "AM"}, {checkBoxPosWF, "WF"},
                {checkBoxPosSS, "SS"}, {checkBoxPosCF, "CF"},
                {checkBoxDribling, "dribling"}, {checkBoxTacticDribling, "tacticdrible"}, {checkBoxPositioning, "positioning"},
                {checkBoxReaction, "reaction"}, {checkBoxPlaymaking, "playmaking"}, {checkBoxPassing, "passing"},
                {checkBoxScoring, "scoring"}, {checkBox1on1Scoring, "oneononescoring"}, {checkBoxPostPlayer, "postplayer"},
                {checkBoxLines, "lines"}, {checkBoxMidleShooting, "midleshoot"}, {checkBoxSide, "side"}, {checkBoxCentre, "centre"},
                {checkBoxPenalties, "penalties"}, {checkBox1TouchPass, "onetouchpass"}, {checkBoxOutside, "outside"},
                {checkBoxMarking, "marking"}, {checkBoxSliding, "sliding"}, {checkBoxCovering, "covering"},
                {checkBoxDLineControl, "dlinecontrol"}, {checkBoxPenaltyStopper, "penaltystop"},
                {checkBox1on1Stopper, "oneononestop"}, {checkBoxLongThrow, "longthrow"},
                {checkBoxQuickTurn, "quickturn"}, {checkBoxScooping, "scooping"}, {checkBoxSuperSub, "supersub"},
                {checkBoxtrickster, "trickster"}, {checkBoxanchorMan, "anchorman"}, {checkBoxclassic, "classic"},
                {checkBoxdeepCover, "deepcover"}, {checkBoxoverlapping, "overlapping"}, {checkBoxfoxintheBox, "foxinthebox"},
                {chackBoxtalisman, "talisman"}, {checkBoxchasingBack, "chasingback"}, {checkBoxextraAttacker, "extraattacker"},
                {checkBoxfreeRoaming, "freeroaming"}, {checkBoxdummyRun, "dummyrun"}, {checkBoxcoalPoacer, "coalpoacer"},
                {checkBoxenforcer, "enforcer"}, {checkBoxlongRanger, "longranger"}, {checkBoxincisiveRun, "incisiverun"},
                {checkBoxcutBackPass, "cutbackpass"}, {checkBoxBoxtoBox, "boxtobox"}, {checkBoxearlyCross, "earlycross"},
                {checkBoxpinpointPass, "pinpointpass"}, {checkboxmazingRun, "mazingrun"}, {checkBoxspeedMerchant, "speedmerchant"}}
        End If
        Return _playerFields
    End Function

    ''' <summary>
    ''' Shows player k in every editor control and selects k in the age, ID, face, hair and boots
    ''' lists. Each control's own handler stores the shown value back on the same player.
    ''' </summary>
    Private Sub listBoxPlayerList_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxPlayerList.SelectedIndexChanged
        Dim k As Integer = listBoxPlayerList.SelectedIndex
        If k < 0 Then Return
        Dim lop As ListOfPlayers = _ListOfPlayers(k)

        For Each field In PlayerFields()
            Dim value As Object = CallByName(lop, field.Value, CallType.Get)
            If TypeOf field.Key Is CheckBox Then
                DirectCast(field.Key, CheckBox).Checked = value
            ElseIf TypeOf field.Key Is ComboBox Then
                DirectCast(field.Key, ComboBox).SelectedIndex = value
            Else
                field.Key.Text = value
            End If
        Next

        listBoxPlayerAge.SelectedIndex = k
        listBoxPlayerID.SelectedIndex = k
        listBoxFaces.SelectedIndex = k
        listBoxHair.SelectedIndex = k
        listBoxBoots.SelectedIndex = k
    End Sub

    ''' <summary>Sets the control's field on the selected player; with none selected there is nothing to store.</summary>
    Private Sub StoreOnSelectedPlayer(ByVal control As Control, ByVal value As String)
        If listBoxPlayerList.SelectedIndex < 0 Then Return
        CallByName(_ListOfPlayers(listBoxPlayerList.SelectedIndex), PlayerFields()(control), CallType.Let, value)
    End Sub

    ''' <summary>Stores the text of a name, physique or commentary box on the selected player.</summary>
    Private Sub PlayerText_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles textBoxPlayerName.TextChanged,
            textBoxPlayerShirtName.TextChanged, textBoxPlayerSpacing.TextChanged, textBoxHeight.TextChanged,
            textBoxWeight.TextChanged, textBoxCommentary.TextChanged
        StoreOnSelectedPlayer(sender, DirectCast(sender, TextBox).Text)
    End Sub

    ''' <summary>Stores a combo box's SelectedIndex, which is the value itself, on the selected player.</summary>
    Private Sub PlayerCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles comboBoxFoot.SelectedIndexChanged,
            comboBoxFavSide.SelectedIndexChanged, comboBoxInjuryTolerancy.SelectedIndexChanged, comboBoxCondition.SelectedIndexChanged,
            comboBoxWeakFootAcc.SelectedIndexChanged, comboBoxWeakFootFreq.SelectedIndexChanged, comboBoxRegPosition.SelectedIndexChanged,
            comboBoxDKStyle.SelectedIndexChanged, comboBoxDribbleStyle.SelectedIndexChanged, comboBoxFKStyle.SelectedIndexChanged,
            comboBoxPKStyle.SelectedIndexChanged, comboBoxGoalCeleb1.SelectedIndexChanged, comboBoxGoalCeleb2.SelectedIndexChanged,
            comboBoxNationality.SelectedIndexChanged
        StoreOnSelectedPlayer(sender, DirectCast(sender, ComboBox).SelectedIndex.ToString())
    End Sub

    ''' <summary>
    ''' Stores a position, special ability, hidden skill or P-card box on the selected player. No
    ''' file layout holds the hidden skills and P-cards, so no save writes those.
    ''' </summary>
    Private Sub PlayerCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkBoxPosGK.CheckedChanged,
            checkBoxPosSW.CheckedChanged, checkBoxPosCB.CheckedChanged, checkBoxPosSB.CheckedChanged, checkBoxPosDM.CheckedChanged,
            checkBoxPosWB.CheckedChanged, checkBoxPosCM.CheckedChanged, checkBoxPosSM.CheckedChanged, checkBoxPosAM.CheckedChanged,
            checkBoxPosWF.CheckedChanged, checkBoxPosSS.CheckedChanged, checkBoxPosCF.CheckedChanged,
            checkBoxDribling.CheckedChanged, checkBoxTacticDribling.CheckedChanged, checkBoxPositioning.CheckedChanged,
            checkBoxReaction.CheckedChanged, checkBoxPlaymaking.CheckedChanged, checkBoxPassing.CheckedChanged,
            checkBoxScoring.CheckedChanged, checkBox1on1Scoring.CheckedChanged, checkBoxPostPlayer.CheckedChanged,
            checkBoxLines.CheckedChanged, checkBoxMidleShooting.CheckedChanged, checkBoxSide.CheckedChanged,
            checkBoxCentre.CheckedChanged, checkBoxPenalties.CheckedChanged, checkBox1TouchPass.CheckedChanged,
            checkBoxOutside.CheckedChanged, checkBoxMarking.CheckedChanged, checkBoxSliding.CheckedChanged,
            checkBoxCovering.CheckedChanged, checkBoxDLineControl.CheckedChanged, checkBoxPenaltyStopper.CheckedChanged,
            checkBox1on1Stopper.CheckedChanged, checkBoxLongThrow.CheckedChanged,
            checkBoxQuickTurn.CheckedChanged, checkBoxScooping.CheckedChanged, checkBoxSuperSub.CheckedChanged,
            checkBoxtrickster.CheckedChanged, checkBoxanchorMan.CheckedChanged, checkBoxclassic.CheckedChanged,
            checkBoxdeepCover.CheckedChanged, checkBoxoverlapping.CheckedChanged, checkBoxfoxintheBox.CheckedChanged,
            chackBoxtalisman.CheckedChanged, checkBoxchasingBack.CheckedChanged, checkBoxextraAttacker.CheckedChanged,
            checkBoxfreeRoaming.CheckedChanged, checkBoxdummyRun.CheckedChanged, checkBoxcoalPoacer.CheckedChanged,
            checkBoxenforcer.CheckedChanged, checkBoxlongRanger.CheckedChanged, checkBoxincisiveRun.CheckedChanged,
            checkBoxcutBackPass.CheckedChanged, checkBoxBoxtoBox.CheckedChanged, checkBoxearlyCross.CheckedChanged,
            checkBoxpinpointPass.CheckedChanged, checkboxmazingRun.CheckedChanged, checkBoxspeedMerchant.CheckedChanged
        StoreOnSelectedPlayer(sender, DirectCast(sender, CheckBox).Checked.ToString())
    End Sub

    ''' <summary>
    ''' Same checks as the speed handler, storing the text on the selected player in the box's own
    ''' field: attack, defence, body, stamina, teamwork, gkskill, mentality, aggression, technique,
    ''' jump or header.
    ''' </summary>
    Private Sub Rating_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles textBoxAttack.TextChanged,
            textBoxDefence.TextChanged, textBoxBalance.TextChanged, textBoxStamina.TextChanged, textBoxTeamWork.TextChanged,
            textBoxGKSkill.TextChanged, textBoxMentality.TextChanged, textBoxAgression.TextChanged, textBoxTechnique.TextChanged,
            textBoxJump.TextChanged, textBoxHeading.TextChanged
        Dim tB As TextBox = DirectCast(sender, TextBox)
        StoreOnSelectedPlayer(tB, tB.Text)

        tB.BackColor = Color.White
        Dim rating As Integer
        If Not Int32.TryParse(tB.Text, rating) Then
            ' Clearing the box raises this event again, and that pass stores the empty text.
            tB.Text = ""
            Return
        End If
        If rating < 1 Then tB.Text = "1"
        If rating > 99 Then tB.Text = "99"
        rating = Int32.Parse(tB.Text)

        If rating >= 95 Then
            tB.BackColor = Color.Red
        ElseIf rating >= 90 Then
            tB.BackColor = Color.Orange
        ElseIf rating >= 80 Then
            tB.BackColor = Color.Yellow
        ElseIf rating >= 75 Then
            tB.BackColor = Color.GreenYellow
        End If
    End Sub

    ''' <summary>Writes a box's text into the list's selected entry; with none selected there is nothing to keep.</summary>
    Private Sub KeepSelected(ByVal list As ListBox, ByVal text As String)
        If list.SelectedIndex >= 0 Then list.Items(list.SelectedIndex) = text
    End Sub

    ''' <summary>The age box keeps listBoxPlayerAge's selected entry; the saves read the box.</summary>
    Private Sub textBoxAge_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles textBoxAge.TextChanged
        KeepSelected(listBoxPlayerAge, textBoxAge.Text)
    End Sub

    ''' <summary>Selects the picked player in listBoxPlayerList; both lists hold every record in order.</summary>
    Private Sub comboBoxPlayers_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles comboBoxPlayers.SelectedIndexChanged
        If comboBoxPlayers.SelectedIndex < 0 Then Return
        listBoxPlayerList.SelectedIndex = comboBoxPlayers.SelectedIndex
    End Sub

    ''' <summary>Selects the player of that name in listBoxPlayerList.</summary>
    Private Sub listBoxSortetAlphaPlayer_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxSortetAlphaPlayer.SelectedIndexChanged
        Dim k As Integer = listBoxPlayerList.FindStringExact(listBoxSortetAlphaPlayer.Text)
        If k >= 0 Then listBoxPlayerList.SelectedIndex = k
    End Sub

    ''' <summary>Shows the players in file order or in alphabetical order.</summary>
    Private Sub comboBoxPlayerAuswahl_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles comboBoxPlayerAuswahl.SelectedIndexChanged
        listboxPLayerDefault.Visible = comboBoxPlayerAuswahl.SelectedIndex <> 1
        listBoxSortetAlphaPlayer.Visible = comboBoxPlayerAuswahl.SelectedIndex = 1
    End Sub

    ''' <summary>Selects the next player after the selected one whose name starts with the search text.</summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        Dim k As Integer = listBoxPlayerList.FindString(searchPlayer.Text, listBoxPlayerList.SelectedIndex)
        If k >= 0 Then listBoxPlayerList.SelectedIndex = k
    End Sub

    Private Sub listBoxFaces_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxFaces.SelectedIndexChanged
        comboBoxFaces.Text = listBoxFaces.Text
    End Sub

    Private Sub listBoxHair_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles listBoxHair.SelectedIndexChanged
        comboBoxHair.Text = listBoxHair.Text
    End Sub

    ''' <summary>The face picker keeps listBoxFaces' selected entry.</summary>
    Private Sub comboBoxFaces_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles comboBoxFaces.TextChanged, comboBoxFaces.SelectedIndexChanged
        KeepSelected(listBoxFaces, comboBoxFaces.Text)
    End Sub

    ''' <summary>The hair picker keeps listBoxHair's selected entry.</summary>
    Private Sub comboBoxHair_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles comboBoxHair.TextChanged, comboBoxHair.SelectedIndexChanged
        KeepSelected(listBoxHair, comboBoxHair.Text)
    End Sub

    ''' <summary>
    ''' Writes the selected player's face and hair into the edit file where their boxes are
    ''' checked, as OpenOF reads them: a UInt16 at 800 and 802 + k * 220, less 258 and 3832.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button8.Click
        Dim k As Integer = listBoxPlayerList.SelectedIndex
        If k < 0 Then Return
        Dim bin As Byte() = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)
        If checkBoxFaces.Checked Then
            Buffer.BlockCopy(BitConverter.GetBytes(CUShort(listBoxFaces.Text - 258)), 0, bin, 800 + k * 220, 2)
        End If
        If checkBoxHair.Checked Then
            Buffer.BlockCopy(BitConverter.GetBytes(CUShort(listBoxHair.Text - 3832)), 0, bin, 802 + k * 220, 2)
        End If
        IO.File.WriteAllBytes(textBoxPfad_PES2010_OF.Text, bin)
        MessageBox.Show("Face / hair saved...", "Done...", MessageBoxButtons.OK)
    End Sub

End Class
