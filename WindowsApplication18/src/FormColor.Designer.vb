<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormColor
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(100, 9)
        Me.Label1.Size = New System.Drawing.Size(80, 18)
        Me.Label1.Text = "Red"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(180, 9)
        Me.Label2.Size = New System.Drawing.Size(80, 18)
        Me.Label2.Text = "Green"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(260, 9)
        Me.Label3.Size = New System.Drawing.Size(80, 18)
        Me.Label3.Text = "Blue"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 32)
        Me.Label4.Size = New System.Drawing.Size(80, 18)
        Me.Label4.Text = "Colour 1"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 116)
        Me.Label5.Size = New System.Drawing.Size(80, 18)
        Me.Label5.Text = "Colour 2"
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.Location = New System.Drawing.Point(100, 30)
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown7.Size = New System.Drawing.Size(70, 20)
        '
        'NumericUpDown11
        '
        Me.NumericUpDown11.Location = New System.Drawing.Point(100, 56)
        Me.NumericUpDown11.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(100, 82)
        Me.TextBox12.Size = New System.Drawing.Size(70, 20)
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Location = New System.Drawing.Point(180, 30)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown6.Size = New System.Drawing.Size(70, 20)
        '
        'NumericUpDown12
        '
        Me.NumericUpDown12.Location = New System.Drawing.Point(180, 56)
        Me.NumericUpDown12.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(180, 82)
        Me.TextBox14.Size = New System.Drawing.Size(70, 20)
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Location = New System.Drawing.Point(260, 30)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown5.Size = New System.Drawing.Size(70, 20)
        '
        'NumericUpDown13
        '
        Me.NumericUpDown13.Location = New System.Drawing.Point(260, 56)
        Me.NumericUpDown13.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(260, 82)
        Me.TextBox15.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(340, 30)
        Me.TextBox13.Size = New System.Drawing.Size(140, 20)
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(340, 56)
        Me.TextBox16.Size = New System.Drawing.Size(140, 20)
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.Location = New System.Drawing.Point(100, 114)
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown8.Size = New System.Drawing.Size(70, 20)
        '
        'NumericUpDown16
        '
        Me.NumericUpDown16.Location = New System.Drawing.Point(100, 140)
        Me.NumericUpDown16.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(100, 166)
        Me.TextBox21.Size = New System.Drawing.Size(70, 20)
        '
        'NumericUpDown9
        '
        Me.NumericUpDown9.Location = New System.Drawing.Point(180, 114)
        Me.NumericUpDown9.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown9.Size = New System.Drawing.Size(70, 20)
        '
        'NumericUpDown15
        '
        Me.NumericUpDown15.Location = New System.Drawing.Point(180, 140)
        Me.NumericUpDown15.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(180, 166)
        Me.TextBox19.Size = New System.Drawing.Size(70, 20)
        '
        'NumericUpDown10
        '
        Me.NumericUpDown10.Location = New System.Drawing.Point(260, 114)
        Me.NumericUpDown10.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown10.Size = New System.Drawing.Size(70, 20)
        '
        'NumericUpDown14
        '
        Me.NumericUpDown14.Location = New System.Drawing.Point(260, 140)
        Me.NumericUpDown14.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(260, 166)
        Me.TextBox18.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(340, 114)
        Me.TextBox20.Size = New System.Drawing.Size(140, 20)
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(340, 140)
        Me.TextBox17.Size = New System.Drawing.Size(140, 20)
        '
        'FormColor
        '
        Me.ClientSize = New System.Drawing.Size(500, 200)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.NumericUpDown5)
        Me.Controls.Add(Me.NumericUpDown6)
        Me.Controls.Add(Me.NumericUpDown7)
        Me.Controls.Add(Me.NumericUpDown8)
        Me.Controls.Add(Me.NumericUpDown9)
        Me.Controls.Add(Me.NumericUpDown10)
        Me.Controls.Add(Me.NumericUpDown11)
        Me.Controls.Add(Me.NumericUpDown12)
        Me.Controls.Add(Me.NumericUpDown13)
        Me.Controls.Add(Me.NumericUpDown14)
        Me.Controls.Add(Me.NumericUpDown15)
        Me.Controls.Add(Me.NumericUpDown16)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.TextBox17)
        Me.Controls.Add(Me.TextBox18)
        Me.Controls.Add(Me.TextBox19)
        Me.Controls.Add(Me.TextBox20)
        Me.Controls.Add(Me.TextBox21)
        Me.Text = "Radar Colour"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label

End Class
