Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents checkBoxfoxintheBox As System.Windows.Forms.CheckBox
    Friend WithEvents chackBoxtalisman As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxchasingBack As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxextraAttacker As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxfreeRoaming As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxdummyRun As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxcoalPoacer As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxenforcer As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxlongRanger As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxincisiveRun As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxcutBackPass As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxBoxtoBox As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxearlyCross As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxpinpointPass As System.Windows.Forms.CheckBox
    Friend WithEvents checkboxmazingRun As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxspeedMerchant As System.Windows.Forms.CheckBox
    Friend WithEvents ReadMeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents labelDB As System.Windows.Forms.Label
    Friend WithEvents textBoxOnlineDB As System.Windows.Forms.TextBox
    Friend WithEvents textBoxPfadunnamed_4 As System.Windows.Forms.TextBox
    Friend WithEvents comboBoxFaces As System.Windows.Forms.ComboBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents labelloadof As System.Windows.Forms.Label
    Friend WithEvents ZLiBRegToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBoxSelectTeamLanguage As System.Windows.Forms.GroupBox
    Friend WithEvents checkBoxSelectSpain As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxSelectItaly As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxSelectGerman As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxSelectFrance As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxSelectEnglish As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxSelectPortugal As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonRefreshTeams As System.Windows.Forms.Button
    Friend WithEvents listBoxPlayerAttack As System.Windows.Forms.ListBox
    Friend WithEvents listBoxPLayerDefence As System.Windows.Forms.ListBox
    Friend WithEvents listBoxPLayerBalance As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents listBoxPlayerStamina As System.Windows.Forms.ListBox
    Friend WithEvents listBoxPlayerSpeed As System.Windows.Forms.ListBox
    Friend WithEvents listBoxPlayerAccerlation As System.Windows.Forms.ListBox
    Friend WithEvents listBoxPlayerDribbAcc As System.Windows.Forms.ListBox
    Friend WithEvents listBoxPlayerAgility As System.Windows.Forms.ListBox
    Friend WithEvents listBoxPlayerResponse As System.Windows.Forms.ListBox
    Friend WithEvents listBoxPlayerGoalkeeperSkill As System.Windows.Forms.ListBox

End Class
