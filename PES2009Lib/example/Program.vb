' Fills one team record through Team09 and prints its fields back.
Module Program

    Sub Main()
        Dim team As New Team09()
        ' New Byte(155) allocates 156 elements, indexes 0 to 155, and the buffer is assigned
        ' before any field below is set.
        team.TeamByte = New Byte(155) {}

        team.TeamName = "Example United"
        team.TeamAbrev = "EXU"
        team.Color1 = &H7C00
        team.Color2 = &H3E0
        team.Color3 = &H1F
        team.ID1 = 5
        team.ID1Activ = 1
        team.IDLogo = 300
        team.ActivChant = True

        ' Every value is read back through Team09 after all assignments, so the output shows what
        ' the record holds rather than the literals above.
        Console.WriteLine("Name:         " & team.TeamName)
        Console.WriteLine("Abbreviation: " & team.TeamAbrev)
        Console.WriteLine("Colours:      " & team.Color1 & ", " & team.Color2 & ", " & team.Color3)
        Console.WriteLine("Team ID:      " & team.IDTeam & " (ID1 " & team.ID1 & ", active " & team.ID1Activ & ")")
        Console.WriteLine("Logo ID:      " & team.IDLogo & " (ID2 " & team.ID2 & ", active " & team.ID2Activ & ")")
        ' Index 155 is the last element of the 156-byte buffer.
        Console.WriteLine("Chant on:     " & team.ActivChant & " (byte 155 = " & team.teamData(155) & ")")
    End Sub

End Module
