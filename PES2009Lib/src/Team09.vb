' Reads and writes fields of one team record kept as a raw byte array, with each property decoding
' or encoding a fixed offset in place. TeamByte must supply the array before any other member is
' used, because the default empty array makes every accessor fail with an index error. Text fields
' are UTF-8 in fixed, NUL-padded slots, trimmed by FitField before writing. Several properties
' overlap the same bytes, so writing one changes what the others return.
Imports System.Text

Public Class Team09

    Public teamData() As Byte = New Byte(-1) {}
    Public teamData2() As Byte = New Byte(-1) {}
    Public WriteOnly Property TeamByte() As Byte()
        Set(ByVal value As Byte())
            ' Keeps the caller's array reference, so later property writes edit that array and the
            ' caller sees the changes without copying back.
            teamData = value
        End Set
    End Property
    Public Property TeamName() As String
        Get
            Dim s As String
            Dim pEnc As New UTF8Encoding()
            ' Takes the 29-byte slot at offset 70 and keeps only the text before the first NUL, so
            ' padding never reaches the returned name.
            s = pEnc.GetString(teamData, 70, 29)
            Return s.Split(ControlChars.NullChar)(0)
        End Get
        Set(ByVal value As String)
            Dim i As Integer
            ' Clearing the whole slot first stops the tail of a longer earlier name from showing
            ' after a shorter one is written.
            For i = 70 To 98
                teamData(i) = 0
            Next
            ' Letters that would run past the 29 bytes of the field are left out.
            value = FitField(value, 29)
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, teamData, 70)
        End Set
    End Property


    Public Property TeamAbrev() As String
        Get
            Dim s As String
            Dim pEnc As New UTF8Encoding()
            s = pEnc.GetString(teamData, 140, 3)
            Return s.Split(ControlChars.NullChar)(0)
        End Get
        Set(ByVal value As String)
            Dim i As Integer
            For i = 140 To 142
                teamData(i) = 0
            Next
            ' Letters that would run past the field are left out.
            value = FitField(value, 3)
            System.Text.Encoding.UTF8.GetBytes(value, 0, value.Length, teamData, 140)
        End Set
    End Property

    ''' <summary>The longest start of value whose UTF-8 form fits in size bytes.</summary>
    Private Shared Function FitField(ByVal value As String, ByVal size As Integer) As String
        ' Drops one character at a time until the encoding fits; for "Réal" with size 3 the byte
        ' counts go 5, 4, 3, which gives "Ré".
        Do While System.Text.Encoding.UTF8.GetByteCount(value) > size
            value = value.Substring(0, value.Length - 1)
        Loop
        Return value
    End Function

    Public Property Stadium() As Integer
        Get
            Return teamData(154)
        End Get
        Set(ByVal value As Integer)
            teamData(154) = value
        End Set
    End Property

    Public Property ActivChant() As Boolean
        Get
            Dim type As Integer
            ' Integer division by 128 gives 1 when byte 155 is 128 or more and 0 otherwise, so
            ' only the top bit is read.
            type = teamData(155) \ 128

            If type = 0 Then Return False
            If type = 1 Then Return True
        End Get
        Set(ByVal value As Boolean)
            Dim type As Integer
            type = teamData(155) \ 128

            ' Adding or removing 128 only when the flag differs changes the top bit and leaves the
            ' lower seven bits as they were, so 5 becomes 133 and back.
            If value = True And type <= 0 Then
                teamData(155) = teamData(155) + 128
            ElseIf value = False And type > 0 Then
                teamData(155) = teamData(155) - 128
            End If

        End Set
    End Property

    Public Property Color1() As Integer
        Get
            Return BitConverter.ToUInt16(teamData, 148)
        End Get
        Set(ByVal value As Integer)
            ' BitConverter.GetBytes gives four bytes for the Integer, and only the first two are
            ' copied, which on a little-endian machine are the low 16 bits.
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, teamData, 148, 2)
        End Set
    End Property

    Public Property Color2() As Integer
        Get
            Return BitConverter.ToUInt16(teamData, 150)
        End Get
        Set(ByVal value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, teamData, 150, 2)
        End Set
    End Property

    Public Property Color3() As Integer
        Get
            Return BitConverter.ToUInt16(teamData, 152)
        End Get
        Set(ByVal value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, teamData, 152, 2)
        End Set
    End Property

    Public Property IDTeam() As Integer
        Get
            ' Covers bytes 144 and 145, the same bytes as ID1 and ID1Activ, so writing 300 here
            ' stores 44 and 1 on a little-endian machine.
            Return BitConverter.ToUInt16(teamData, 144)
        End Get
        Set(ByVal value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, teamData, 144, 2)
        End Set
    End Property

    Public Property ID1() As Integer
        Get
            Return teamData(144)
        End Get
        Set(ByVal value As Integer)
            teamData(144) = value
        End Set
    End Property

    Public Property ID1Activ() As Integer
        Get
            Return teamData(145)
        End Get
        Set(ByVal value As Integer)
            teamData(145) = value
        End Set
    End Property

    Public Property IDLogo() As Integer
        Get
            ' Shares bytes 146 and 147 with ID2 and ID2Activ in the same way.
            Return BitConverter.ToUInt16(teamData, 146)
        End Get
        Set(ByVal value As Integer)
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, teamData, 146, 2)
        End Set
    End Property

    Public Property ID2() As Integer
        Get
            Return teamData(146)
        End Get
        Set(ByVal value As Integer)
            teamData(146) = value
        End Set
    End Property

    Public Property ID2Activ() As Integer
        Get
            Return teamData(147)
        End Get
        Set(ByVal value As Integer)
            teamData(147) = value
        End Set
    End Property

End Class
