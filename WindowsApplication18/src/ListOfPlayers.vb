''' <summary>
''' One entry of the editor's player, team and league lists. Every value is kept as the text the
''' edit boxes hold, even an empty one.
''' </summary>
Public Class ListOfPlayers

    ' Names and basic settings
    Public name As String
    ''' <summary>
    ''' Form1's player CSV export reads this class's public fields through reflection. Each field
    ''' becomes one column named exactly like the field, so renaming, adding or removing one changes
    ''' the header and every row.
    ''' </summary>
    Public shirtname As String
    Public spacing As String
    Public commentary As String
    Public height As String
    Public weight As String
    Public strongerfoot As String
    Public injury As String
    Public nationality As String
    Public condition As String
    Public weakfootacc As String
    Public weakfootfreq As String

    ' Ratings
    Public attack As String
    ''' <summary>
    ''' Ratings are held as text, so nothing in this class parses or range-checks them.
    ''' </summary>
    Public defence As String
    Public body As String
    Public stamina As String
    Public topspeed As String
    Public acceleration As String
    Public response As String
    Public agility As String
    Public dribleacc As String
    Public driblespeed As String
    Public shortpassacc As String
    Public shortpassspd As String
    Public longpassacc As String
    Public longpassspeed As String
    Public shotacc As String
    Public shotpower As String
    Public shottech As String
    Public fkacc As String
    Public swerve As String
    Public header As String
    Public jump As String
    Public technique As String
    Public aggression As String
    Public mentality As String
    Public gkskill As String
    Public teamwork As String

    ' Positions
    Public GK As String
    Public SW As String
    Public CB As String
    Public SB As String
    Public DM As String
    Public WB As String
    Public CM As String
    Public SM As String
    Public AM As String
    Public WF As String
    Public SS As String
    Public CF As String
    Public registered As String
    Public favoriteside As String

    ' Special abilities
    Public dribling As String
    Public tacticdrible As String
    Public positioning As String
    Public reaction As String
    Public playmaking As String
    Public passing As String
    Public scoring As String
    Public oneononescoring As String
    Public postplayer As String
    Public lines As String
    Public midleshoot As String
    Public side As String
    Public centre As String
    Public penalties As String
    Public onetouchpass As String
    Public outside As String
    Public marking As String
    Public sliding As String
    Public covering As String
    Public dlinecontrol As String
    Public penaltystop As String
    Public oneononestop As String
    Public longthrow As String

    ' Motion
    Public dkstyle As String
    Public dribblestyle As String
    Public fkstyle As String
    Public pkstyle As String
    Public goalceleb1 As String
    Public goalceleb2 As String

    ' Hidden skills and P-cards: no file layout holds them
    Public quickturn As String
    Public scooping As String
    Public supersub As String
    Public trickster As String
    Public anchorman As String
    Public classic As String
    Public deepcover As String
    Public overlapping As String
    Public foxinthebox As String
    Public talisman As String
    Public chasingback As String
    Public extraattacker As String
    Public freeroaming As String
    Public dummyrun As String
    Public coalpoacer As String
    Public enforcer As String
    Public longranger As String
    Public incisiverun As String
    Public cutbackpass As String
    Public boxtobox As String
    Public earlycross As String
    Public pinpointpass As String
    Public mazingrun As String
    Public speedmerchant As String

    ' League lists
    Public LeagueName As String

End Class
