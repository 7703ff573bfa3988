' Holds the declarations of a Windows Forms window: the controls it shows (list boxes, menu items,
' buttons, labels, group boxes, check boxes and a tab page), plus the byte buffers and lists its
' code works on. Every control field is declared WithEvents, so methods of Form1 can attach to its
' events with a Handles clause. The byte array fields start as Nothing and hold data only after
' some code assigns them. The Shared buffers hold one copy for the whole class rather than one per
' window.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.IO.Directory


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly. WithEvents means
    ''' that assigning a new control to one of these fields moves any Handles-bound handlers to the
    ''' new instance.
    ''' </summary>
    Friend WithEvents PesonlinedeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents listBoxPlayerMentality As System.Windows.Forms.ListBox
    Friend WithEvents listBoxPlayerAggression As System.Windows.Forms.ListBox
    Friend WithEvents listBoxPlayerTech As System.Windows.Forms.ListBox
    Friend WithEvents ListBoxPlayerJump As System.Windows.Forms.ListBox
    Friend WithEvents listBoxPlayerHeading As System.Windows.Forms.ListBox
    Friend WithEvents listBoxPlayerCurving As System.Windows.Forms.ListBox
    Friend WithEvents listBoxPlayerFreeKick As System.Windows.Forms.ListBox
    Friend WithEvents listBoxPlayerShootTech As System.Windows.Forms.ListBox
    Friend WithEvents listBoxPlayerShootPower As System.Windows.Forms.ListBox
    Friend WithEvents listBoxPlayerShootAcc As System.Windows.Forms.ListBox
    Friend WithEvents listBoxPlayerLongPassSpeed As System.Windows.Forms.ListBox
    Friend WithEvents listBoxPlayerLongPassAcc As System.Windows.Forms.ListBox
    Friend WithEvents listBoxPlayerShortPassSpeed As System.Windows.Forms.ListBox
    Friend WithEvents listBoxPlayerShortPassAcc As System.Windows.Forms.ListBox
    Friend WithEvents listBoxPlayerDribSpeed As System.Windows.Forms.ListBox
    Friend WithEvents listBoxPlayerTeamWork As System.Windows.Forms.ListBox
    Friend WithEvents listBoxPlayerID As System.Windows.Forms.ListBox
    Friend WithEvents listBoxPlayerAge As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Like every WithEvents menu item here, this raises Click, which a method can handle with
    ''' "Handles OpenOFToolStripMenuItem.Click".
    ''' </summary>
    Friend WithEvents OpenOFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonSaveOFNew As System.Windows.Forms.Button
    Friend WithEvents labelTeamLanguage As System.Windows.Forms.Label
    ''' <summary>
    ''' Its Text property holds a plain string, so code reading it gets an empty string, never
    ''' Nothing, until a value is typed or set.
    ''' </summary>
    Friend WithEvents textBoxPfadunnamed_11_unzlib As System.Windows.Forms.TextBox
    Friend WithEvents groupBoxStadiums As System.Windows.Forms.GroupBox
    Friend WithEvents groupBoxLeagues As System.Windows.Forms.GroupBox
    Friend WithEvents buttonSaveLeagues As System.Windows.Forms.Button
    Friend WithEvents listBoxLeagues As System.Windows.Forms.ListBox
    Friend WithEvents textBoxLeagues As System.Windows.Forms.TextBox
    Friend WithEvents listboxLeague1 As System.Windows.Forms.ListBox
    Friend WithEvents labelLeagues1 As System.Windows.Forms.Label
    Friend WithEvents labelLeagues2 As System.Windows.Forms.Label
    Friend WithEvents labelLeagues3 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents ButtonRelinkKits As System.Windows.Forms.Button
    Friend WithEvents labelLoadKits As System.Windows.Forms.Label
    Friend WithEvents GroupBoxRelinkKits As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents groupBoxRelinkChant As System.Windows.Forms.GroupBox
    Friend WithEvents labelLoadSound As System.Windows.Forms.Label
    Friend WithEvents ButtonRelinkSound As System.Windows.Forms.Button
    Friend WithEvents ListBoxLoadChants As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents groupBoxHiddenSkills As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The check boxes are independent of one another: each keeps its own Checked state, and
    ''' checking one does not clear the others as radio buttons would.
    ''' </summary>
    Friend WithEvents checkBoxMRoulette As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxQuickTurn As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxElastico As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxFootRoulette As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxScooping As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxScissorsDribble As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxIta As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSpa As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPor As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Dim at class level declares a Private instance field, so each Form1 has its own Pfad, and it
    ''' stays Nothing until assigned.
    ''' </summary>
    Dim Pfad As String
    ''' <summary>
    ''' Calls the Windows Sleep function, which suspends the calling thread for the given number of
    ''' milliseconds. On the UI thread, the window stops repainting and handling input for that
    ''' time.
    ''' </summary>
    Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)
    ''' <summary>
    ''' Public so any code holding a Form1 reference can read or replace these arrays. Reading one
    ''' before it is assigned throws a NullReferenceException.
    ''' </summary>
    Public SinglePlayer As Byte()
    Public SinglePlayer2 As Byte()
    Public playerArray2 As Byte()
    Public Face As Byte()
    Public playerArray As Byte()
    Public playerArray1 As Byte()
    Public Verein As Byte()
    Public Verein1 As Byte()
    Public Teams As Byte()
    Public Spieler As Byte()
    Public Leagues As Byte()
    Public Balls As Byte()
    Public Boots As Byte()
    Public Chants As Byte()
    Public SinglePlayer1 As Byte()

    ''' <summary>
    ''' Shared fields belong to the class itself and are reached as Form1.kompletniOF without an
    ''' instance. Their contents persist after a window closes and are seen by every Form1 instance.
    ''' </summary>
    Public Shared ByteLöschen As Byte()
    Public Leaguearray As Byte()
    Public Shared kompletniOF As Byte()
    Public Shared kompletniOF1 As Byte()
    Public Shared Sound As Byte()


    ''' <summary>
    ''' These lists are Nothing until constructed with New, so adding items before that throws.
    ''' </summary>
    Private _ListOfLeagues As List(Of ListOfPlayers)
    Private _ListOfPlayers As List(Of ListOfPlayers)

    Private _ListOfPES6CSVPlayers As List(Of ListOfPlayers)

End Class
