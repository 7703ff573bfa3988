Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on every edit of the speed box. It writes the box text to the selected player's
    ''' topspeed, then checks the entry: a non-number clears the box, a number is clamped to 1–99,
    ''' and the background is coloured by rating band. The other fourteen handlers repeat these
    ''' steps for their own field.
    ''' </summary>
    Private Sub textBoxSpeed_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxSpeed.TextChanged
        ' With no player selected (SelectedIndex -1) there is no entry to store the text on.
        If listBoxPlayerList.SelectedIndex < 0 Then Return
        ' This stores the raw text from before the checks below. A clamped or cleared value
        ' reaches the player only because changing Text raises this event again, and that nested
        ' pass stores the new text.
        _ListOfPlayers(listBoxPlayerList.SelectedIndex).topspeed = textBoxSpeed.Text

        ' The checks work on sender rather than on a named box, so this block is the same in every
        ' handler.
        If TypeOf sender Is TextBox Then
            Dim tB As TextBox = DirectCast(sender, TextBox)
            ' The background is reset first so a value that falls below 75 loses any colour left
            ' from an earlier entry.
            tB.BackColor = Color.White
            Try
                ' The result is discarded; Parse is used only as a test. Empty or non-numeric text
                ' throws FormatException, and a number outside the Int32 range, such as
                ' "99999999999", throws OverflowException. The bare Catch handles both.
                ' Surrounding spaces and a leading sign still parse, so " -5" passes here and is
                ' clamped below.
                Int32.Parse(tB.Text)
            Catch
                ' Clearing the box raises TextChanged again, and that pass stores the empty text
                ' on the player.
                tB.Text = ""
                tB.BackColor = Color.White
                Return
            End Try
            'Only do the checks below if the textbox isn't empty
            If tB.Text = "" Then Exit Sub

            'Make sure the value entered isn't less than 1
            If Int32.Parse(tB.Text) < 1 Then
                ' For example, "0" or "-7" becomes "1". This assignment re-raises the event, so
                ' "1" is what ends up stored. After that nested call returns, this pass continues
                ' with Text equal to "1".
                tB.Text = "1"
            End If
            'make sure the value entered doesn't exceed 99
            If Int32.Parse(tB.Text) > 99 Then
                ' For example, "150" becomes "99", which is then stored through the re-raised
                ' event and coloured Red below.
                tB.Text = "99"
            End If

            'Figure out what color to set the text / background and make it so
            If Int32.Parse(tB.Text) < 0 OrElse Int32.Parse(tB.Text) > 100 Then
                tB.BackColor = Color.White
            ElseIf Int32.Parse(tB.Text) >= 75 AndAlso Int32.Parse(tB.Text) < 80 Then
                ' Bands are 75–79 GreenYellow, 80–89 Yellow, 90–94 Orange and 95–99 Red. Values
                ' from 1 to 74 match no band and keep the White set at the top. For example, 92
                ' gives Orange and 79 gives GreenYellow.
                tB.BackColor = Color.GreenYellow
            ElseIf Int32.Parse(tB.Text) >= 80 AndAlso Int32.Parse(tB.Text) < 90 Then
                tB.BackColor = Color.Yellow
            ElseIf Int32.Parse(tB.Text) >= 90 AndAlso Int32.Parse(tB.Text) < 95 Then
                tB.BackColor = Color.Orange
            ElseIf Int32.Parse(tB.Text) >= 95 AndAlso Int32.Parse(tB.Text) < 100 Then
                tB.BackColor = Color.Red
            ElseIf Int32.Parse(tB.Text) > 99 Then
                tB.Text = 99.ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the speed handler, storing the text in acceleration.
    ''' </summary>
    Private Sub textBoxAcc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxAcc.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Return
        _ListOfPlayers(listBoxPlayerList.SelectedIndex).acceleration = textBoxAcc.Text
        If TypeOf sender Is TextBox Then
            Dim tB As TextBox = DirectCast(sender, TextBox)
            ' The reset to White, the parse test, the 1–99 clamp and the colour bands work exactly
            ' as described for the speed box. Any text change made here re-raises this event, and
            ' that pass stores the corrected value in acceleration.
            tB.BackColor = Color.White
            Try
                Int32.Parse(tB.Text)
            Catch
                tB.Text = ""
                tB.BackColor = Color.White
                Return
            End Try
            'Only do the checks below if the textbox isn't empty
            If tB.Text = "" Then Exit Sub

            'Make sure the value entered isn't less than 1
            If Int32.Parse(tB.Text) < 1 Then
                tB.Text = "1"
            End If
            'make sure the value entered doesn't exceed 99
            If Int32.Parse(tB.Text) > 99 Then
                tB.Text = "99"
            End If

            'Figure out what color to set the text / background and make it so
            If Int32.Parse(tB.Text) < 0 OrElse Int32.Parse(tB.Text) > 100 Then
                tB.BackColor = Color.White
            ElseIf Int32.Parse(tB.Text) >= 75 AndAlso Int32.Parse(tB.Text) < 80 Then
                tB.BackColor = Color.GreenYellow
            ElseIf Int32.Parse(tB.Text) >= 80 AndAlso Int32.Parse(tB.Text) < 90 Then
                tB.BackColor = Color.Yellow
            ElseIf Int32.Parse(tB.Text) >= 90 AndAlso Int32.Parse(tB.Text) < 95 Then
                tB.BackColor = Color.Orange
            ElseIf Int32.Parse(tB.Text) >= 95 AndAlso Int32.Parse(tB.Text) < 100 Then
                tB.BackColor = Color.Red
            ElseIf Int32.Parse(tB.Text) > 99 Then
                tB.Text = 99.ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the speed handler, storing the text in response.
    ''' </summary>
    Private Sub textBoxResponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxResponse.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Return
        _ListOfPlayers(listBoxPlayerList.SelectedIndex).response = textBoxResponse.Text
        If TypeOf sender Is TextBox Then
            Dim tB As TextBox = DirectCast(sender, TextBox)
            tB.BackColor = Color.White
            Try
                Int32.Parse(tB.Text)
            Catch
                tB.Text = ""
                tB.BackColor = Color.White
                Return
            End Try
            'Only do the checks below if the textbox isn't empty
            If tB.Text = "" Then Exit Sub

            'Make sure the value entered isn't less than 1
            If Int32.Parse(tB.Text) < 1 Then
                tB.Text = "1"
            End If
            'make sure the value entered doesn't exceed 99
            If Int32.Parse(tB.Text) > 99 Then
                tB.Text = "99"
            End If

            'Figure out what color to set the text / background and make it so
            If Int32.Parse(tB.Text) < 0 OrElse Int32.Parse(tB.Text) > 100 Then
                tB.BackColor = Color.White
            ElseIf Int32.Parse(tB.Text) >= 75 AndAlso Int32.Parse(tB.Text) < 80 Then
                tB.BackColor = Color.GreenYellow
            ElseIf Int32.Parse(tB.Text) >= 80 AndAlso Int32.Parse(tB.Text) < 90 Then
                tB.BackColor = Color.Yellow
            ElseIf Int32.Parse(tB.Text) >= 90 AndAlso Int32.Parse(tB.Text) < 95 Then
                tB.BackColor = Color.Orange
            ElseIf Int32.Parse(tB.Text) >= 95 AndAlso Int32.Parse(tB.Text) < 100 Then
                tB.BackColor = Color.Red
            ElseIf Int32.Parse(tB.Text) > 99 Then
                tB.Text = 99.ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the speed handler, storing the text in agility.
    ''' </summary>
    Private Sub textBoxAgility_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxAgility.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Return
        _ListOfPlayers(listBoxPlayerList.SelectedIndex).agility = textBoxAgility.Text
        If TypeOf sender Is TextBox Then
            Dim tB As TextBox = DirectCast(sender, TextBox)
            ' As in the speed handler, a value from 1 to 74 keeps the White set here, and a
            ' cleared or clamped entry is stored in agility through the re-raised event.
            tB.BackColor = Color.White
            Try
                Int32.Parse(tB.Text)
            Catch
                tB.Text = ""
                tB.BackColor = Color.White
                Return
            End Try
            'Only do the checks below if the textbox isn't empty
            If tB.Text = "" Then Exit Sub

            'Make sure the value entered isn't less than 1
            If Int32.Parse(tB.Text) < 1 Then
                tB.Text = "1"
            End If
            'make sure the value entered doesn't exceed 99
            If Int32.Parse(tB.Text) > 99 Then
                tB.Text = "99"
            End If

            'Figure out what color to set the text / background and make it so
            If Int32.Parse(tB.Text) < 0 OrElse Int32.Parse(tB.Text) > 100 Then
                tB.BackColor = Color.White
            ElseIf Int32.Parse(tB.Text) >= 75 AndAlso Int32.Parse(tB.Text) < 80 Then
                tB.BackColor = Color.GreenYellow
            ElseIf Int32.Parse(tB.Text) >= 80 AndAlso Int32.Parse(tB.Text) < 90 Then
                tB.BackColor = Color.Yellow
            ElseIf Int32.Parse(tB.Text) >= 90 AndAlso Int32.Parse(tB.Text) < 95 Then
                tB.BackColor = Color.Orange
            ElseIf Int32.Parse(tB.Text) >= 95 AndAlso Int32.Parse(tB.Text) < 100 Then
                tB.BackColor = Color.Red
            ElseIf Int32.Parse(tB.Text) > 99 Then
                tB.Text = 99.ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the speed handler, storing the text in dribleacc.
    ''' </summary>
    Private Sub textBoxDribleAcc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxDribleAcc.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Return
        _ListOfPlayers(listBoxPlayerList.SelectedIndex).dribleacc = textBoxDribleAcc.Text
        If TypeOf sender Is TextBox Then
            Dim tB As TextBox = DirectCast(sender, TextBox)
            tB.BackColor = Color.White
            Try
                Int32.Parse(tB.Text)
            Catch
                tB.Text = ""
                tB.BackColor = Color.White
                Return
            End Try
            'Only do the checks below if the textbox isn't empty
            If tB.Text = "" Then Exit Sub

            'Make sure the value entered isn't less than 1
            If Int32.Parse(tB.Text) < 1 Then
                tB.Text = "1"
            End If
            'make sure the value entered doesn't exceed 99
            If Int32.Parse(tB.Text) > 99 Then
                tB.Text = "99"
            End If

            'Figure out what color to set the text / background and make it so
            If Int32.Parse(tB.Text) < 0 OrElse Int32.Parse(tB.Text) > 100 Then
                tB.BackColor = Color.White
            ElseIf Int32.Parse(tB.Text) >= 75 AndAlso Int32.Parse(tB.Text) < 80 Then
                tB.BackColor = Color.GreenYellow
            ElseIf Int32.Parse(tB.Text) >= 80 AndAlso Int32.Parse(tB.Text) < 90 Then
                tB.BackColor = Color.Yellow
            ElseIf Int32.Parse(tB.Text) >= 90 AndAlso Int32.Parse(tB.Text) < 95 Then
                tB.BackColor = Color.Orange
            ElseIf Int32.Parse(tB.Text) >= 95 AndAlso Int32.Parse(tB.Text) < 100 Then
                tB.BackColor = Color.Red
            ElseIf Int32.Parse(tB.Text) > 99 Then
                tB.Text = 99.ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the speed handler, storing the text in driblespeed.
    ''' </summary>
    Private Sub textBoxDribleSpd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxDribleSpd.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Return
        _ListOfPlayers(listBoxPlayerList.SelectedIndex).driblespeed = textBoxDribleSpd.Text
        If TypeOf sender Is TextBox Then
            Dim tB As TextBox = DirectCast(sender, TextBox)
            tB.BackColor = Color.White
            Try
                Int32.Parse(tB.Text)
            Catch
                tB.Text = ""
                tB.BackColor = Color.White
                Return
            End Try
            'Only do the checks below if the textbox isn't empty
            If tB.Text = "" Then Exit Sub

            'Make sure the value entered isn't less than 1
            If Int32.Parse(tB.Text) < 1 Then
                tB.Text = "1"
            End If
            'make sure the value entered doesn't exceed 99
            If Int32.Parse(tB.Text) > 99 Then
                tB.Text = "99"
            End If

            'Figure out what color to set the text / background and make it so
            If Int32.Parse(tB.Text) < 0 OrElse Int32.Parse(tB.Text) > 100 Then
                tB.BackColor = Color.White
            ElseIf Int32.Parse(tB.Text) >= 75 AndAlso Int32.Parse(tB.Text) < 80 Then
                tB.BackColor = Color.GreenYellow
            ElseIf Int32.Parse(tB.Text) >= 80 AndAlso Int32.Parse(tB.Text) < 90 Then
                tB.BackColor = Color.Yellow
            ElseIf Int32.Parse(tB.Text) >= 90 AndAlso Int32.Parse(tB.Text) < 95 Then
                tB.BackColor = Color.Orange
            ElseIf Int32.Parse(tB.Text) >= 95 AndAlso Int32.Parse(tB.Text) < 100 Then
                tB.BackColor = Color.Red
            ElseIf Int32.Parse(tB.Text) > 99 Then
                tB.Text = 99.ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the speed handler, storing the text in shortpassacc.
    ''' </summary>
    Private Sub textBoxShortPassAcc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxShortPassAcc.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Return
        _ListOfPlayers(listBoxPlayerList.SelectedIndex).shortpassacc = textBoxShortPassAcc.Text
        If TypeOf sender Is TextBox Then
            Dim tB As TextBox = DirectCast(sender, TextBox)
            ' As in the speed handler, "abc" clears the box, "0" becomes "1" and "120" becomes
            ' "99". Each change is stored in shortpassacc through the re-raised event.
            tB.BackColor = Color.White
            Try
                Int32.Parse(tB.Text)
            Catch
                tB.Text = ""
                tB.BackColor = Color.White
                Return
            End Try
            'Only do the checks below if the textbox isn't empty
            If tB.Text = "" Then Exit Sub

            'Make sure the value entered isn't less than 1
            If Int32.Parse(tB.Text) < 1 Then
                tB.Text = "1"
            End If
            'make sure the value entered doesn't exceed 99
            If Int32.Parse(tB.Text) > 99 Then
                tB.Text = "99"
            End If

            'Figure out what color to set the text / background and make it so
            If Int32.Parse(tB.Text) < 0 OrElse Int32.Parse(tB.Text) > 100 Then
                tB.BackColor = Color.White
            ElseIf Int32.Parse(tB.Text) >= 75 AndAlso Int32.Parse(tB.Text) < 80 Then
                tB.BackColor = Color.GreenYellow
            ElseIf Int32.Parse(tB.Text) >= 80 AndAlso Int32.Parse(tB.Text) < 90 Then
                tB.BackColor = Color.Yellow
            ElseIf Int32.Parse(tB.Text) >= 90 AndAlso Int32.Parse(tB.Text) < 95 Then
                tB.BackColor = Color.Orange
            ElseIf Int32.Parse(tB.Text) >= 95 AndAlso Int32.Parse(tB.Text) < 100 Then
                tB.BackColor = Color.Red
            ElseIf Int32.Parse(tB.Text) > 99 Then
                tB.Text = 99.ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the speed handler, storing the text in shortpassspd.
    ''' </summary>
    Private Sub textBoxShortPassSpd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxShortPassSpd.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Return
        _ListOfPlayers(listBoxPlayerList.SelectedIndex).shortpassspd = textBoxShortPassSpd.Text
        If TypeOf sender Is TextBox Then
            Dim tB As TextBox = DirectCast(sender, TextBox)
            tB.BackColor = Color.White
            Try
                Int32.Parse(tB.Text)
            Catch
                tB.Text = ""
                tB.BackColor = Color.White
                Return
            End Try
            'Only do the checks below if the textbox isn't empty
            If tB.Text = "" Then Exit Sub

            'Make sure the value entered isn't less than 1
            If Int32.Parse(tB.Text) < 1 Then
                tB.Text = "1"
            End If
            'make sure the value entered doesn't exceed 99
            If Int32.Parse(tB.Text) > 99 Then
                tB.Text = "99"
            End If

            'Figure out what color to set the text / background and make it so
            If Int32.Parse(tB.Text) < 0 OrElse Int32.Parse(tB.Text) > 100 Then
                tB.BackColor = Color.White
            ElseIf Int32.Parse(tB.Text) >= 75 AndAlso Int32.Parse(tB.Text) < 80 Then
                tB.BackColor = Color.GreenYellow
            ElseIf Int32.Parse(tB.Text) >= 80 AndAlso Int32.Parse(tB.Text) < 90 Then
                tB.BackColor = Color.Yellow
            ElseIf Int32.Parse(tB.Text) >= 90 AndAlso Int32.Parse(tB.Text) < 95 Then
                tB.BackColor = Color.Orange
            ElseIf Int32.Parse(tB.Text) >= 95 AndAlso Int32.Parse(tB.Text) < 100 Then
                tB.BackColor = Color.Red
            ElseIf Int32.Parse(tB.Text) > 99 Then
                tB.Text = 99.ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the speed handler, storing the text in longpassacc.
    ''' </summary>
    Private Sub textBoxLongPassAcc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxLongPassAcc.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Return
        _ListOfPlayers(listBoxPlayerList.SelectedIndex).longpassacc = textBoxLongPassAcc.Text
        If TypeOf sender Is TextBox Then
            Dim tB As TextBox = DirectCast(sender, TextBox)
            tB.BackColor = Color.White
            Try
                Int32.Parse(tB.Text)
            Catch
                tB.Text = ""
                tB.BackColor = Color.White
                Return
            End Try
            'Only do the checks below if the textbox isn't empty
            If tB.Text = "" Then Exit Sub

            'Make sure the value entered isn't less than 1
            If Int32.Parse(tB.Text) < 1 Then
                tB.Text = "1"
            End If
            'make sure the value entered doesn't exceed 99
            If Int32.Parse(tB.Text) > 99 Then
                tB.Text = "99"
            End If

            'Figure out what color to set the text / background and make it so
            If Int32.Parse(tB.Text) < 0 OrElse Int32.Parse(tB.Text) > 100 Then
                tB.BackColor = Color.White
            ElseIf Int32.Parse(tB.Text) >= 75 AndAlso Int32.Parse(tB.Text) < 80 Then
                tB.BackColor = Color.GreenYellow
            ElseIf Int32.Parse(tB.Text) >= 80 AndAlso Int32.Parse(tB.Text) < 90 Then
                tB.BackColor = Color.Yellow
            ElseIf Int32.Parse(tB.Text) >= 90 AndAlso Int32.Parse(tB.Text) < 95 Then
                tB.BackColor = Color.Orange
            ElseIf Int32.Parse(tB.Text) >= 95 AndAlso Int32.Parse(tB.Text) < 100 Then
                tB.BackColor = Color.Red
            ElseIf Int32.Parse(tB.Text) > 99 Then
                tB.Text = 99.ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the speed handler, storing the text in longpassspeed.
    ''' </summary>
    Private Sub textBoxLongPassSpd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxLongPassSpd.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Return
        _ListOfPlayers(listBoxPlayerList.SelectedIndex).longpassspeed = textBoxLongPassSpd.Text
        If TypeOf sender Is TextBox Then
            Dim tB As TextBox = DirectCast(sender, TextBox)
            tB.BackColor = Color.White
            Try
                Int32.Parse(tB.Text)
            Catch
                tB.Text = ""
                tB.BackColor = Color.White
                Return
            End Try
            'Only do the checks below if the textbox isn't empty
            If tB.Text = "" Then Exit Sub

            'Make sure the value entered isn't less than 1
            If Int32.Parse(tB.Text) < 1 Then
                tB.Text = "1"
            End If
            'make sure the value entered doesn't exceed 99
            If Int32.Parse(tB.Text) > 99 Then
                tB.Text = "99"
            End If

            'Figure out what color to set the text / background and make it so
            If Int32.Parse(tB.Text) < 0 OrElse Int32.Parse(tB.Text) > 100 Then
                tB.BackColor = Color.White
            ElseIf Int32.Parse(tB.Text) >= 75 AndAlso Int32.Parse(tB.Text) < 80 Then
                tB.BackColor = Color.GreenYellow
            ElseIf Int32.Parse(tB.Text) >= 80 AndAlso Int32.Parse(tB.Text) < 90 Then
                tB.BackColor = Color.Yellow
            ElseIf Int32.Parse(tB.Text) >= 90 AndAlso Int32.Parse(tB.Text) < 95 Then
                tB.BackColor = Color.Orange
            ElseIf Int32.Parse(tB.Text) >= 95 AndAlso Int32.Parse(tB.Text) < 100 Then
                tB.BackColor = Color.Red
            ElseIf Int32.Parse(tB.Text) > 99 Then
                tB.Text = 99.ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the speed handler, storing the text in shotacc.
    ''' </summary>
    Private Sub textBoxShotAcc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxShotAcc.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Return
        _ListOfPlayers(listBoxPlayerList.SelectedIndex).shotacc = textBoxShotAcc.Text
        If TypeOf sender Is TextBox Then
            Dim tB As TextBox = DirectCast(sender, TextBox)
            tB.BackColor = Color.White
            Try
                Int32.Parse(tB.Text)
            Catch
                tB.Text = ""
                tB.BackColor = Color.White
                Return
            End Try
            'Only do the checks below if the textbox isn't empty
            If tB.Text = "" Then Exit Sub

            'Make sure the value entered isn't less than 1
            If Int32.Parse(tB.Text) < 1 Then
                tB.Text = "1"
            End If
            'make sure the value entered doesn't exceed 99
            If Int32.Parse(tB.Text) > 99 Then
                tB.Text = "99"
            End If

            'Figure out what color to set the text / background and make it so
            If Int32.Parse(tB.Text) < 0 OrElse Int32.Parse(tB.Text) > 100 Then
                tB.BackColor = Color.White
            ElseIf Int32.Parse(tB.Text) >= 75 AndAlso Int32.Parse(tB.Text) < 80 Then
                tB.BackColor = Color.GreenYellow
            ElseIf Int32.Parse(tB.Text) >= 80 AndAlso Int32.Parse(tB.Text) < 90 Then
                tB.BackColor = Color.Yellow
            ElseIf Int32.Parse(tB.Text) >= 90 AndAlso Int32.Parse(tB.Text) < 95 Then
                tB.BackColor = Color.Orange
            ElseIf Int32.Parse(tB.Text) >= 95 AndAlso Int32.Parse(tB.Text) < 100 Then
                tB.BackColor = Color.Red
            ElseIf Int32.Parse(tB.Text) > 99 Then
                tB.Text = 99.ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the speed handler, storing the text in shotpower.
    ''' </summary>
    Private Sub textBoxShotPwr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxShotPwr.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Return
        _ListOfPlayers(listBoxPlayerList.SelectedIndex).shotpower = textBoxShotPwr.Text
        If TypeOf sender Is TextBox Then
            Dim tB As TextBox = DirectCast(sender, TextBox)
            tB.BackColor = Color.White
            Try
                Int32.Parse(tB.Text)
            Catch
                tB.Text = ""
                tB.BackColor = Color.White
                Return
            End Try
            'Only do the checks below if the textbox isn't empty
            If tB.Text = "" Then Exit Sub

            'Make sure the value entered isn't less than 1
            If Int32.Parse(tB.Text) < 1 Then
                tB.Text = "1"
            End If
            'make sure the value entered doesn't exceed 99
            If Int32.Parse(tB.Text) > 99 Then
                tB.Text = "99"
            End If

            'Figure out what color to set the text / background and make it so
            If Int32.Parse(tB.Text) < 0 OrElse Int32.Parse(tB.Text) > 100 Then
                tB.BackColor = Color.White
            ElseIf Int32.Parse(tB.Text) >= 75 AndAlso Int32.Parse(tB.Text) < 80 Then
                tB.BackColor = Color.GreenYellow
            ElseIf Int32.Parse(tB.Text) >= 80 AndAlso Int32.Parse(tB.Text) < 90 Then
                tB.BackColor = Color.Yellow
            ElseIf Int32.Parse(tB.Text) >= 90 AndAlso Int32.Parse(tB.Text) < 95 Then
                tB.BackColor = Color.Orange
            ElseIf Int32.Parse(tB.Text) >= 95 AndAlso Int32.Parse(tB.Text) < 100 Then
                tB.BackColor = Color.Red
            ElseIf Int32.Parse(tB.Text) > 99 Then
                tB.Text = 99.ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the speed handler, storing the text in shottech.
    ''' </summary>
    Private Sub textBoxShotTech_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxShotTech.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Return
        _ListOfPlayers(listBoxPlayerList.SelectedIndex).shottech = textBoxShotTech.Text
        If TypeOf sender Is TextBox Then
            Dim tB As TextBox = DirectCast(sender, TextBox)
            tB.BackColor = Color.White
            Try
                Int32.Parse(tB.Text)
            Catch
                tB.Text = ""
                tB.BackColor = Color.White
                Return
            End Try
            'Only do the checks below if the textbox isn't empty
            If tB.Text = "" Then Exit Sub

            'Make sure the value entered isn't less than 1
            If Int32.Parse(tB.Text) < 1 Then
                tB.Text = "1"
            End If
            'make sure the value entered doesn't exceed 99
            If Int32.Parse(tB.Text) > 99 Then
                tB.Text = "99"
            End If

            'Figure out what color to set the text / background and make it so
            If Int32.Parse(tB.Text) < 0 OrElse Int32.Parse(tB.Text) > 100 Then
                tB.BackColor = Color.White
            ElseIf Int32.Parse(tB.Text) >= 75 AndAlso Int32.Parse(tB.Text) < 80 Then
                tB.BackColor = Color.GreenYellow
            ElseIf Int32.Parse(tB.Text) >= 80 AndAlso Int32.Parse(tB.Text) < 90 Then
                tB.BackColor = Color.Yellow
            ElseIf Int32.Parse(tB.Text) >= 90 AndAlso Int32.Parse(tB.Text) < 95 Then
                tB.BackColor = Color.Orange
            ElseIf Int32.Parse(tB.Text) >= 95 AndAlso Int32.Parse(tB.Text) < 100 Then
                tB.BackColor = Color.Red
            ElseIf Int32.Parse(tB.Text) > 99 Then
                tB.Text = 99.ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the speed handler, storing the text in fkacc.
    ''' </summary>
    Private Sub textBoxFKAcc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxFKAcc.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Return
        _ListOfPlayers(listBoxPlayerList.SelectedIndex).fkacc = textBoxFKAcc.Text
        If TypeOf sender Is TextBox Then
            Dim tB As TextBox = DirectCast(sender, TextBox)
            ' As in the speed handler, a number beyond the Int32 range is cleared by the Catch,
            ' not clamped, so fkacc receives empty text.
            tB.BackColor = Color.White
            Try
                Int32.Parse(tB.Text)
            Catch
                tB.Text = ""
                tB.BackColor = Color.White
                Return
            End Try
            'Only do the checks below if the textbox isn't empty
            If tB.Text = "" Then Exit Sub

            'Make sure the value entered isn't less than 1
            If Int32.Parse(tB.Text) < 1 Then
                tB.Text = "1"
            End If
            'make sure the value entered doesn't exceed 99
            If Int32.Parse(tB.Text) > 99 Then
                tB.Text = "99"
            End If

            'Figure out what color to set the text / background and make it so
            If Int32.Parse(tB.Text) < 0 OrElse Int32.Parse(tB.Text) > 100 Then
                tB.BackColor = Color.White
            ElseIf Int32.Parse(tB.Text) >= 75 AndAlso Int32.Parse(tB.Text) < 80 Then
                tB.BackColor = Color.GreenYellow
            ElseIf Int32.Parse(tB.Text) >= 80 AndAlso Int32.Parse(tB.Text) < 90 Then
                tB.BackColor = Color.Yellow
            ElseIf Int32.Parse(tB.Text) >= 90 AndAlso Int32.Parse(tB.Text) < 95 Then
                tB.BackColor = Color.Orange
            ElseIf Int32.Parse(tB.Text) >= 95 AndAlso Int32.Parse(tB.Text) < 100 Then
                tB.BackColor = Color.Red
            ElseIf Int32.Parse(tB.Text) > 99 Then
                tB.Text = 99.ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the speed handler, storing the text in swerve.
    ''' </summary>
    Private Sub textBoxSwerveCurving_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxSwerveCurving.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Return
        _ListOfPlayers(listBoxPlayerList.SelectedIndex).swerve = textBoxSwerveCurving.Text
        If TypeOf sender Is TextBox Then
            Dim tB As TextBox = DirectCast(sender, TextBox)
            tB.BackColor = Color.White
            Try
                Int32.Parse(tB.Text)
            Catch
                tB.Text = ""
                tB.BackColor = Color.White
                Return
            End Try
            'Only do the checks below if the textbox isn't empty
            If tB.Text = "" Then Exit Sub

            'Make sure the value entered isn't less than 1
            If Int32.Parse(tB.Text) < 1 Then
                tB.Text = "1"
            End If
            'make sure the value entered doesn't exceed 99
            If Int32.Parse(tB.Text) > 99 Then
                tB.Text = "99"
            End If

            'Figure out what color to set the text / background and make it so
            If Int32.Parse(tB.Text) < 0 OrElse Int32.Parse(tB.Text) > 100 Then
                tB.BackColor = Color.White
            ElseIf Int32.Parse(tB.Text) >= 75 AndAlso Int32.Parse(tB.Text) < 80 Then
                tB.BackColor = Color.GreenYellow
            ElseIf Int32.Parse(tB.Text) >= 80 AndAlso Int32.Parse(tB.Text) < 90 Then
                tB.BackColor = Color.Yellow
            ElseIf Int32.Parse(tB.Text) >= 90 AndAlso Int32.Parse(tB.Text) < 95 Then
                tB.BackColor = Color.Orange
            ElseIf Int32.Parse(tB.Text) >= 95 AndAlso Int32.Parse(tB.Text) < 100 Then
                tB.BackColor = Color.Red
            ElseIf Int32.Parse(tB.Text) > 99 Then
                tB.Text = 99.ToString
            End If
        End If
    End Sub

End Class
