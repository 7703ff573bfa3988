Imports PESLib.Player

''' <summary>Writes the files the editor opens, with values where the editor reads them.</summary>
Public Module EditFiles

    ''' <summary>
    ''' The size of the generated edit file. Every offset written below lies inside it; the highest
    ''' is 5204306 + 4 * 140.
    ''' </summary>
    Public Const EditFileSize As Integer = 5260167
    ''' <summary>
    ''' Players 0 to 4 in order, and player 2's name is empty. The player-editor tests rely on these
    ''' exact names and indices.
    ''' </summary>
    Public ReadOnly PlayerNames As String() = {"Martin Keller", "Anton Berg", "", "Zoran Ilic", "Bruno Costa"}
    Public ReadOnly Languages As String() = {"English", "France", "German", "Italy", "Spain", "Portugal"}
    ''' <summary>
    ''' The team-name base of each language, one per Languages entry. The bases are 70 apart except
    ''' Portugal, which is 420 after Spain. The relink tests expect the name at base − 2774736:
    ''' English 2774812 gives 76, German 2774952 gives 216.
    ''' </summary>
    Public ReadOnly LanguageBases As Integer() = {2774812, 2774882, 2774952, 2775022, 2775092, 2775512}

    ''' <summary>
    ''' For example, TeamName(2, 1) is "German Team 1". language must be 0 to 5, or indexing
    ''' Languages throws.
    ''' </summary>
    Public Function TeamName(ByVal language As Integer, ByVal team As Integer) As String
        Return Languages(language) & " Team " & team
    End Function

    ''' <summary>Hands a window of the data to the PESLib classes, as the editor does, and copies it back.</summary>
    Public Sub Patch(ByVal data As Byte(), ByVal offset As Integer, ByVal length As Integer, ByVal edit As Action)
        ' offset + length must stay within data, or BlockCopy throws.
        Dim window(length - 1) As Byte
        Buffer.BlockCopy(data, offset, window, 0, length)
        ' The Player is built on the window before edit runs, so PESLib field objects created
        ' inside edit work on this window. The window is then copied back whole, and bytes of data
        ' outside it are never touched.
        Dim record As New Player(window)
        edit()
        Buffer.BlockCopy(window, 0, data, offset, length)
    End Sub

    ''' <summary>
    ''' An edit file whose players 0–4 have names, physique, ratings, positions, motion, special
    ''' abilities, age, ID, face, hair and boots; teams 0–4 names in every language, short names,
    ''' stadiums and IDs; 18 leagues; chants 0–4.
    ''' </summary>
    Public Function WriteEditFile(ByVal folder As String) As String
        Dim data(EditFileSize - 1) As Byte
        ' Each player record is 220 bytes. The three windows for player k start at 682, 688 and
        ' 680 plus k * 220, and each window's start decides where its PESLib fields land.
        For k = 0 To PlayerNames.Length - 1
            Dim n = k
            Patch(data, 682 + k * 220, 220, Sub()
                                                 Dim name As New PlayerName()
                                                 name.Name = PlayerNames(n)
                                                 ' Shirts is the upper-case name, for example ANTON
                                                 ' BERG for player 1, which relinking later cuts to
                                                 ' eight bytes.
                                                 name.Shirts = PlayerNames(n).ToUpper()
                                                 name.Spacing = n
                                             End Sub)
            Patch(data, 688 + k * 220, 220, Sub()
                                                 Dim body As New Physique()
                                                 ' Values rise with n so each player is distinct;
                                                 ' player 4 gets height 174 and weight 74.
                                                 body.Height = 170 + n
                                                 body.Weigth = 70 + n
                                                 Dim basics As New BasicSettings()
                                                 basics.StrongerFoot = n Mod 2
                                             End Sub)
            ' Player 4's defence is 54. Every player has Registered 11 and Injury 2, which show as
            ' combo indices 11 and 2. Only player 0 is CF with Scoring and LongShooting, and only
            ' player 1 is GK.
            Patch(data, 680 + k * 220, 220, Sub()
                                                 Dim ratings As New Abilities()
                                                 ratings.Attack = 60 + n
                                                 ratings.TopSpeed = 80 + n
                                                 ratings.Defense = 50 + n
                                                 ratings.Condition = 3
                                                 Dim positions As New Position()
                                                 positions.CF = (n = 0)
                                                 positions.GK = (n = 1)
                                                 positions.Registered = 11
                                                 Dim moves As New Motion()
                                                 moves.Goal1 = 20 + n
                                                 Dim special As New SpecialAbilities()
                                                 special.Scoring = (n = 0)
                                                 special.LongShooting = (n = 0)
                                                 Dim basics As New BasicSettings()
                                                 basics.Injury = 2
                                                 basics.Nationality = 40 + n
                                             End Sub)
            ' The age byte is 10 + k: player 4 stores 14, which the editor shows as 29.
            data(854 + k * 220) = CByte(10 + k)
            ' The player ID is 1000 + k, so player 4 shows 1004.
            BitConverter.GetBytes(CUShort(1000 + k)).CopyTo(data, 636 + k * 220)
            BitConverter.GetBytes(CUShort(k)).CopyTo(data, 800 + k * 220)
            BitConverter.GetBytes(CUShort(5 + k)).CopyTo(data, 802 + k * 220)
            BitConverter.GetBytes(CUShort(3 + k)).CopyTo(data, 840 + k * 220)
        Next
        ' Team records for teams 0 to 4 are 1140 bytes apart. Each language's name slot and the
        ' short name use 570-byte windows.
        For team = 0 To 4
            Dim t = team
            For language = 0 To 5
                Dim l = language
                Patch(data, LanguageBases(l) + t * 1140, 570, Sub()
                                                                  Dim name As New PlayerName()
                                                                  name.Name = TeamName(l, t)
                                                              End Sub)
            Next
            ' The short name is "S" plus the team number. 2775932 − 2774736 gives 1196, where the
            ' relink tests read it in the packed data.
            Patch(data, 2775932 + t * 1140, 570, Sub()
                                                     Dim name As New PlayerName()
                                                     name.Name = "S" & t
                                                 End Sub)
            ' The home stadium byte holds t + 1, 18 bytes after the short name; in the packed data
            ' it is at 1214.
            data(2775950 + t * 1140) = CByte(t + 1)
            BitConverter.GetBytes(CUShort(500 + t)).CopyTo(data, 2016416 + t * 1896)
            data(5204306 + t * 140) = CByte(10 + t)
        Next
        ' 18 leagues with records 153 bytes apart, each name written through a 76-byte window.
        For league = 0 To 17
            Dim j = league
            Patch(data, 3235544 + j * 153, 76, Sub()
                                                   Dim name As New PlayerName()
                                                   name.Name = "League " & j
                                               End Sub)
        Next
        Dim target = Path.Combine(folder, "PES2010_EDIT.bin")
        File.WriteAllBytes(target, data)
        Return target
    End Function

    ''' <summary>A PES2010.exe whose 40 stadium records (64 bytes from 5431296) are named "Stadium s".</summary>
    Public Function WriteExe(ByVal folder As String) As String
        ' 5431296 + 40 * 64 = 5433856 bytes. Everything before 5431296 stays zero; only the 40
        ' records at the end carry names.
        Dim exe(5431296 + 40 * 64 - 1) As Byte
        For s = 0 To 39
            Dim n = s
            Patch(exe, 5431296 + s * 64, 64, Sub()
                                                 Dim name As New PlayerName()
                                                 name.Name = "Stadium " & n
                                             End Sub)
        Next
        Dim target = Path.Combine(folder, "PES2010.exe")
        File.WriteAllBytes(target, exe)
        Return target
    End Function

End Module
