' Stand-in for PESLib, the outside PES library the editor calls to read and write player, team
' and league records. New Player(bytes) keeps the caller's array and makes it the current record;
' the member classes created after it read and write that array at access time, at the offsets
' below (within the window the editor passes). A ranged member masks its value on read and write.
Namespace Player

    Public Class Player

        Friend Shared Current As Byte()

        Public Sub New(ByVal record As Byte())
            Current = record
        End Sub

    End Class

    ''' <summary>Reads and writes the fields of the record that was current when it was created.</summary>
    Public MustInherit Class RecordPart

        Private ReadOnly data As Byte() = Player.Current

        Protected Function Number(ByVal offset As Integer, ByVal mask As Integer) As Integer
            Return data(offset) And mask
        End Function

        Protected Sub SetNumber(ByVal offset As Integer, ByVal mask As Integer, ByVal value As Integer)
            data(offset) = CByte(value And mask)
        End Sub

        Protected Function Flag(ByVal bit As Integer, ByVal first As Integer) As Boolean
            Return (data(first + bit \ 8) And (1 << (bit Mod 8))) <> 0
        End Function

        Protected Sub SetFlag(ByVal bit As Integer, ByVal first As Integer, ByVal value As Boolean)
            Dim mask As Byte = CByte(1 << (bit Mod 8))
            If value Then
                data(first + bit \ 8) = data(first + bit \ 8) Or mask
            Else
                data(first + bit \ 8) = data(first + bit \ 8) And Not mask
            End If
        End Sub

        Protected Function Text(ByVal offset As Integer, ByVal length As Integer) As String
            Return Encoding.UTF8.GetString(data, offset, length).Split(ControlChars.NullChar)(0)
        End Function

        Protected Sub SetText(ByVal offset As Integer, ByVal length As Integer, ByVal value As String)
            Array.Clear(data, offset, length)
            Dim bytes As Byte() = Encoding.UTF8.GetBytes(If(value, ""))
            Array.Copy(bytes, 0, data, offset, Math.Min(bytes.Length, length))
        End Sub

    End Class

    Public Class PlayerName
        Inherits RecordPart

        Public Property Name As String
            Get
                Return Text(0, 18)
            End Get
            Set(ByVal value As String)
                SetText(0, 18, value)
            End Set
        End Property

        Public Property Shirts As String
            Get
                Return Text(18, 16)
            End Get
            Set(ByVal value As String)
                SetText(18, 16, value)
            End Set
        End Property

        Public Property Spacing As Integer
            Get
                Return Number(34, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(34, 255, value)
            End Set
        End Property

    End Class

    Public Class Physique
        Inherits RecordPart

        Public Property Height As Integer
            Get
                Return Number(40, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(40, 255, value)
            End Set
        End Property

        Public Property Weigth As Integer
            Get
                Return Number(41, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(41, 255, value)
            End Set
        End Property

    End Class

    Public Class BasicSettings
        Inherits RecordPart

        Public Property StrongerFoot As Integer
            Get
                Return Number(42, 1)
            End Get
            Set(ByVal value As Integer)
                SetNumber(42, 1, value)
            End Set
        End Property

        Public Property Injury As Integer
            Get
                Return Number(96, 3)
            End Get
            Set(ByVal value As Integer)
                SetNumber(96, 3, value)
            End Set
        End Property

        Public Property Nationality As Integer
            Get
                Return Number(98, 127)
            End Get
            Set(ByVal value As Integer)
                SetNumber(98, 127, value)
            End Set
        End Property

    End Class

    ''' <summary>Bytes 52–80, one a rating; Condition and the weak-foot values take 0–7.</summary>
    Public Class Abilities
        Inherits RecordPart

        Public Property Attack As Integer
            Get
                Return Number(52, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(52, 255, value)
            End Set
        End Property

        Public Property Defense As Integer
            Get
                Return Number(53, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(53, 255, value)
            End Set
        End Property

        Public Property Body As Integer
            Get
                Return Number(54, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(54, 255, value)
            End Set
        End Property

        Public Property Stamina As Integer
            Get
                Return Number(55, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(55, 255, value)
            End Set
        End Property

        Public Property TopSpeed As Integer
            Get
                Return Number(56, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(56, 255, value)
            End Set
        End Property

        Public Property Acceleration As Integer
            Get
                Return Number(57, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(57, 255, value)
            End Set
        End Property

        Public Property Response As Integer
            Get
                Return Number(58, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(58, 255, value)
            End Set
        End Property

        Public Property Agility As Integer
            Get
                Return Number(59, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(59, 255, value)
            End Set
        End Property

        Public Property DribbleAcc As Integer
            Get
                Return Number(60, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(60, 255, value)
            End Set
        End Property

        Public Property DribbleSpeed As Integer
            Get
                Return Number(61, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(61, 255, value)
            End Set
        End Property

        Public Property ShortPassAcc As Integer
            Get
                Return Number(62, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(62, 255, value)
            End Set
        End Property

        Public Property ShortPassSpd As Integer
            Get
                Return Number(63, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(63, 255, value)
            End Set
        End Property

        Public Property LongPassAcc As Integer
            Get
                Return Number(64, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(64, 255, value)
            End Set
        End Property

        Public Property LongPassSpd As Integer
            Get
                Return Number(65, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(65, 255, value)
            End Set
        End Property

        Public Property ShootAcc As Integer
            Get
                Return Number(66, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(66, 255, value)
            End Set
        End Property

        Public Property ShootPower As Integer
            Get
                Return Number(67, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(67, 255, value)
            End Set
        End Property

        Public Property ShootTech As Integer
            Get
                Return Number(68, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(68, 255, value)
            End Set
        End Property

        Public Property FKAcc As Integer
            Get
                Return Number(69, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(69, 255, value)
            End Set
        End Property

        Public Property Swerve As Integer
            Get
                Return Number(70, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(70, 255, value)
            End Set
        End Property

        Public Property Header As Integer
            Get
                Return Number(71, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(71, 255, value)
            End Set
        End Property

        Public Property Jump As Integer
            Get
                Return Number(72, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(72, 255, value)
            End Set
        End Property

        Public Property Technique As Integer
            Get
                Return Number(73, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(73, 255, value)
            End Set
        End Property

        Public Property Aggression As Integer
            Get
                Return Number(74, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(74, 255, value)
            End Set
        End Property

        Public Property Mentality As Integer
            Get
                Return Number(75, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(75, 255, value)
            End Set
        End Property

        Public Property GKSkill As Integer
            Get
                Return Number(76, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(76, 255, value)
            End Set
        End Property

        Public Property Teamwork As Integer
            Get
                Return Number(77, 255)
            End Get
            Set(ByVal value As Integer)
                SetNumber(77, 255, value)
            End Set
        End Property

        Public Property Condition As Integer
            Get
                Return Number(78, 7)
            End Get
            Set(ByVal value As Integer)
                SetNumber(78, 7, value)
            End Set
        End Property

        Public Property WeakFootAccurancy As Integer
            Get
                Return Number(79, 7)
            End Get
            Set(ByVal value As Integer)
                SetNumber(79, 7, value)
            End Set
        End Property

        Public Property WeakFootFreq As Integer
            Get
                Return Number(80, 7)
            End Get
            Set(ByVal value As Integer)
                SetNumber(80, 7, value)
            End Set
        End Property

    End Class

    ''' <summary>Twelve position flags in the bits of bytes 82–83, then the registered position and the favourite side.</summary>
    Public Class Position
        Inherits RecordPart

        Public Property GK As Boolean
            Get
                Return Flag(0, 82)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(0, 82, value)
            End Set
        End Property

        Public Property SW As Boolean
            Get
                Return Flag(1, 82)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(1, 82, value)
            End Set
        End Property

        Public Property CB As Boolean
            Get
                Return Flag(2, 82)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(2, 82, value)
            End Set
        End Property

        Public Property SB As Boolean
            Get
                Return Flag(3, 82)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(3, 82, value)
            End Set
        End Property

        Public Property DM As Boolean
            Get
                Return Flag(4, 82)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(4, 82, value)
            End Set
        End Property

        Public Property WB As Boolean
            Get
                Return Flag(5, 82)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(5, 82, value)
            End Set
        End Property

        Public Property CM As Boolean
            Get
                Return Flag(6, 82)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(6, 82, value)
            End Set
        End Property

        Public Property SM As Boolean
            Get
                Return Flag(7, 82)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(7, 82, value)
            End Set
        End Property

        Public Property AM As Boolean
            Get
                Return Flag(8, 82)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(8, 82, value)
            End Set
        End Property

        Public Property WF As Boolean
            Get
                Return Flag(9, 82)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(9, 82, value)
            End Set
        End Property

        Public Property SS As Boolean
            Get
                Return Flag(10, 82)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(10, 82, value)
            End Set
        End Property

        Public Property CF As Boolean
            Get
                Return Flag(11, 82)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(11, 82, value)
            End Set
        End Property

        Public Property Registered As Integer
            Get
                Return Number(84, 15)
            End Get
            Set(ByVal value As Integer)
                SetNumber(84, 15, value)
            End Set
        End Property

        Public Property FavoriteSide As Integer
            Get
                Return Number(85, 3)
            End Get
            Set(ByVal value As Integer)
                SetNumber(85, 3, value)
            End Set
        End Property

    End Class

    ''' <summary>Motion styles in bytes 86–91: DK to PK take 0–15, the goal celebrations 0–31.</summary>
    Public Class Motion
        Inherits RecordPart

        Public Property DK As Integer
            Get
                Return Number(86, 15)
            End Get
            Set(ByVal value As Integer)
                SetNumber(86, 15, value)
            End Set
        End Property

        Public Property Dribble As Integer
            Get
                Return Number(87, 15)
            End Get
            Set(ByVal value As Integer)
                SetNumber(87, 15, value)
            End Set
        End Property

        Public Property FK As Integer
            Get
                Return Number(88, 15)
            End Get
            Set(ByVal value As Integer)
                SetNumber(88, 15, value)
            End Set
        End Property

        Public Property PK As Integer
            Get
                Return Number(89, 15)
            End Get
            Set(ByVal value As Integer)
                SetNumber(89, 15, value)
            End Set
        End Property

        Public Property Goal1 As Integer
            Get
                Return Number(90, 31)
            End Get
            Set(ByVal value As Integer)
                SetNumber(90, 31, value)
            End Set
        End Property

        Public Property Goal2 As Integer
            Get
                Return Number(91, 31)
            End Get
            Set(ByVal value As Integer)
                SetNumber(91, 31, value)
            End Set
        End Property

    End Class

    ''' <summary>23 special-ability flags in the bits of bytes 92–94.</summary>
    Public Class SpecialAbilities
        Inherits RecordPart

        Public Property Dribbling As Boolean
            Get
                Return Flag(0, 92)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(0, 92, value)
            End Set
        End Property

        Public Property TacticalDribbling As Boolean
            Get
                Return Flag(1, 92)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(1, 92, value)
            End Set
        End Property

        Public Property Position As Boolean
            Get
                Return Flag(2, 92)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(2, 92, value)
            End Set
        End Property

        Public Property Reaction As Boolean
            Get
                Return Flag(3, 92)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(3, 92, value)
            End Set
        End Property

        Public Property Playmaking As Boolean
            Get
                Return Flag(4, 92)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(4, 92, value)
            End Set
        End Property

        Public Property Passing As Boolean
            Get
                Return Flag(5, 92)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(5, 92, value)
            End Set
        End Property

        Public Property Scoring As Boolean
            Get
                Return Flag(6, 92)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(6, 92, value)
            End Set
        End Property

        Public Property Scoring1on1 As Boolean
            Get
                Return Flag(7, 92)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(7, 92, value)
            End Set
        End Property

        Public Property PostPlayer As Boolean
            Get
                Return Flag(8, 92)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(8, 92, value)
            End Set
        End Property

        Public Property DFPositioning As Boolean
            Get
                Return Flag(9, 92)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(9, 92, value)
            End Set
        End Property

        Public Property LongShooting As Boolean
            Get
                Return Flag(10, 92)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(10, 92, value)
            End Set
        End Property

        Public Property Side As Boolean
            Get
                Return Flag(11, 92)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(11, 92, value)
            End Set
        End Property

        Public Property Centre As Boolean
            Get
                Return Flag(12, 92)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(12, 92, value)
            End Set
        End Property

        Public Property Penalties As Boolean
            Get
                Return Flag(13, 92)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(13, 92, value)
            End Set
        End Property

        Public Property OneTouchPass As Boolean
            Get
                Return Flag(14, 92)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(14, 92, value)
            End Set
        End Property

        Public Property Outside As Boolean
            Get
                Return Flag(15, 92)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(15, 92, value)
            End Set
        End Property

        Public Property Marking As Boolean
            Get
                Return Flag(16, 92)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(16, 92, value)
            End Set
        End Property

        Public Property SlideTackle As Boolean
            Get
                Return Flag(17, 92)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(17, 92, value)
            End Set
        End Property

        Public Property Covering As Boolean
            Get
                Return Flag(18, 92)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(18, 92, value)
            End Set
        End Property

        Public Property DFControl As Boolean
            Get
                Return Flag(19, 92)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(19, 92, value)
            End Set
        End Property

        Public Property PenaltyStopper As Boolean
            Get
                Return Flag(20, 92)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(20, 92, value)
            End Set
        End Property

        Public Property Stopper1on1 As Boolean
            Get
                Return Flag(21, 92)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(21, 92, value)
            End Set
        End Property

        Public Property LongThrow As Boolean
            Get
                Return Flag(22, 92)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(22, 92, value)
            End Set
        End Property

    End Class

End Namespace
