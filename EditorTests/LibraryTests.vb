Imports PES2009Lib
Imports WindowsApplication18

''' <summary>The rules of Team09's record layout and of the editor's number converter.</summary>
Public Class LibraryTests

    Private Shared Function NewTeam() As Team09
        Dim team As New Team09()
        ' 156 bytes, indices 0 to 155, which covers byte 155 used by ActivChant.
        team.TeamByte = New Byte(155) {}
        Return team
    End Function

    <Fact>
    Public Sub IdTeamAndIdLogoSpanTheirTwoByteFields()
        Dim team = NewTeam()
        team.ID1 = 5
        team.ID1Activ = 1
        ' 261 is 1 * 256 + 5: ID1Activ acts as the high byte and ID1 as the low byte.
        Assert.Equal(261, team.IDTeam)
        team.IDLogo = 300
        ' Setting 300 splits it back the same way: 300 = 1 * 256 + 44.
        Assert.Equal(44, team.ID2)
        Assert.Equal(1, team.ID2Activ)
    End Sub

    <Fact>
    Public Sub ActivChantFlipsOnlyTheTopBitOfByte155()
        Dim team = NewTeam()
        team.teamData(155) = 5
        team.ActivChant = True
        ' 5 + 128 = 133, so only the top bit is set. Setting True again leaves 133, so the setter
        ' is not a toggle.
        Assert.Equal(133, CInt(team.teamData(155)))
        Assert.True(team.ActivChant)
        team.ActivChant = True
        Assert.Equal(133, CInt(team.teamData(155)))
        team.ActivChant = False
        Assert.Equal(5, CInt(team.teamData(155)))
        Assert.False(team.ActivChant)
    End Sub

    <Fact>
    Public Sub AColourKeepsTwoBytes()
        Dim team = NewTeam()
        team.Color2 = &HFFFF
        team.Color1 = 70000
        ' Only the low 16 bits stay: 70000 − 65536 = 4464. Color2 keeps &HFFFF, so the write stays
        ' within Color1's two bytes.
        Assert.Equal(4464, team.Color1)
        Assert.Equal(&HFFFF, team.Color2)
    End Sub

    <Fact>
    Public Sub AShorterNameClearsTheOldTail()
        Dim team = NewTeam()
        team.TeamName = "Longer Team Name"
        team.TeamName = "Short"
        Assert.Equal("Short", team.TeamName)
        ' Bytes 75 to 98 held the rest of the longer name and must now be zero.
        Assert.All(team.teamData.Skip(75).Take(24), Sub(b) Assert.Equal(0, CInt(b)))
        team.TeamAbrev = "ABC"
        team.TeamAbrev = "X"
        Assert.Equal("X", team.TeamAbrev)
    End Sub

    <Fact>
    Public Sub ANameTooLongForItsFieldIsCutAtTheLastWholeLetter()
        Dim team = NewTeam()
        team.ID1 = 5
        team.teamData(99) = 9
        team.TeamName = "Borussia Mönchengladbach Amateure"
        Assert.Equal("Borussia Mönchengladbach Ama", team.TeamName)
        ' Byte 99 keeps 9 and ID1 keeps 5, so the cut name stays inside its field.
        Assert.Equal(9, CInt(team.teamData(99)))
        team.TeamAbrev = "BMGAX"
        ' BMGAX keeps three letters, but ÖÄ keeps only Ö. The limit therefore counts bytes and
        ' drops a letter that would not fit whole; byte 142 stays zero.
        Assert.Equal("BMG", team.TeamAbrev)
        team.TeamAbrev = "ÖÄ"
        Assert.Equal("Ö", team.TeamAbrev)
        Assert.Equal(0, CInt(team.teamData(142)))
        Assert.Equal(5, team.ID1)
    End Sub

    <Fact>
    Public Sub BinaereZahlWritesTheLowestBitFirst()
        Dim converter As New NumberBaseConverter()
        ' 6 is binary 110, which reads 011 when written lowest bit first. Non-digit input gives
        ' Nothing.
        Assert.Equal("011", converter.binäreZahl("6"))
        Assert.Equal("0", converter.binäreZahl("0"))
        Assert.Null(converter.binäreZahl("abc"))
    End Sub

    <Fact>
    Public Sub DezimalZahlReadsBinaereZahlsOutputBack()
        Dim converter As New NumberBaseConverter()
        For Each value In {"1", "5", "12", "31", "255"}
            Assert.Equal(value, converter.dezimalZahl(converter.binäreZahl(value)))
        Next
        ' A negative input gives an empty string.
        Assert.Equal("", converter.dezimalZahl("-1"))
    End Sub

End Class
