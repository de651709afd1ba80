<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFilz
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFilz))
        Me.txtSpieler1 = New System.Windows.Forms.TextBox()
        Me.txtSpieler2 = New System.Windows.Forms.TextBox()
        Me.txtSpieler3 = New System.Windows.Forms.TextBox()
        Me.txtSpieler4 = New System.Windows.Forms.TextBox()
        Me.txtSpieler5 = New System.Windows.Forms.TextBox()
        Me.txtSpieler6 = New System.Windows.Forms.TextBox()
        Me.txtSpieler7 = New System.Windows.Forms.TextBox()
        Me.txtSpieler8 = New System.Windows.Forms.TextBox()
        Me.grpFilz = New System.Windows.Forms.GroupBox()
        Me.txtChallenge2 = New System.Windows.Forms.TextBox()
        Me.chkChallenge2 = New System.Windows.Forms.CheckBox()
        Me.txtChallenge1 = New System.Windows.Forms.TextBox()
        Me.chkChallenge1 = New System.Windows.Forms.CheckBox()
        Me.lblCopyright = New System.Windows.Forms.Label()
        Me.txtTruhen = New System.Windows.Forms.TextBox()
        Me.lblTruhen = New System.Windows.Forms.Label()
        Me.lblSpieler1 = New System.Windows.Forms.Label()
        Me.lblSpieler8 = New System.Windows.Forms.Label()
        Me.lblSpieler7 = New System.Windows.Forms.Label()
        Me.lblSpieler6 = New System.Windows.Forms.Label()
        Me.lblSpieler5 = New System.Windows.Forms.Label()
        Me.lblSpieler4 = New System.Windows.Forms.Label()
        Me.lblSpieler3 = New System.Windows.Forms.Label()
        Me.lblSpieler2 = New System.Windows.Forms.Label()
        Me.grpMonster = New System.Windows.Forms.GroupBox()
        Me.cboMonsterItem = New System.Windows.Forms.ComboBox()
        Me.cboAnzahl = New System.Windows.Forms.ComboBox()
        Me.lblAnzahl = New System.Windows.Forms.Label()
        Me.txtMonster = New System.Windows.Forms.TextBox()
        Me.lblMonster = New System.Windows.Forms.Label()
        Me.grpAuswertung = New System.Windows.Forms.GroupBox()
        Me.lblFilzsperre = New System.Windows.Forms.Label()
        Me.lblAuswertung = New System.Windows.Forms.Label()
        Me.cmdBerechnen = New System.Windows.Forms.Button()
        Me.cmdEnde = New System.Windows.Forms.Button()
        Me.chkSofort = New System.Windows.Forms.CheckBox()
        Me.tipHilfe = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkToolTip = New System.Windows.Forms.CheckBox()
        Me.cmdOptionen = New System.Windows.Forms.Button()
        Me.chkSpeichern = New System.Windows.Forms.CheckBox()
        Me.cmdClear = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.grpOptionen = New System.Windows.Forms.GroupBox()
        Me.grpFilz.SuspendLayout()
        Me.grpMonster.SuspendLayout()
        Me.grpAuswertung.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOptionen.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtSpieler1
        '
        Me.txtSpieler1.AccessibleDescription = ""
        Me.txtSpieler1.Location = New System.Drawing.Point(8, 46)
        Me.txtSpieler1.Name = "txtSpieler1"
        Me.txtSpieler1.Size = New System.Drawing.Size(51, 20)
        Me.txtSpieler1.TabIndex = 0
        Me.txtSpieler1.Tag = ""
        Me.txtSpieler1.Text = "100"
        Me.txtSpieler1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tipHilfe.SetToolTip(Me.txtSpieler1, "Out of a prospecting Player" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the group, values 0-9999" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "are allowed.")
        '
        'txtSpieler2
        '
        Me.txtSpieler2.Location = New System.Drawing.Point(65, 46)
        Me.txtSpieler2.Name = "txtSpieler2"
        Me.txtSpieler2.Size = New System.Drawing.Size(51, 20)
        Me.txtSpieler2.TabIndex = 1
        Me.txtSpieler2.Text = "0"
        Me.txtSpieler2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tipHilfe.SetToolTip(Me.txtSpieler2, "Out of a prospecting Player" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the group, values 0-9999" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "are allowed.")
        '
        'txtSpieler3
        '
        Me.txtSpieler3.Location = New System.Drawing.Point(122, 46)
        Me.txtSpieler3.Name = "txtSpieler3"
        Me.txtSpieler3.Size = New System.Drawing.Size(51, 20)
        Me.txtSpieler3.TabIndex = 2
        Me.txtSpieler3.Text = "0"
        Me.txtSpieler3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tipHilfe.SetToolTip(Me.txtSpieler3, "Out of a prospecting Player" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the group, values 0-9999" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "are allowed.")
        '
        'txtSpieler4
        '
        Me.txtSpieler4.Location = New System.Drawing.Point(179, 46)
        Me.txtSpieler4.Name = "txtSpieler4"
        Me.txtSpieler4.Size = New System.Drawing.Size(51, 20)
        Me.txtSpieler4.TabIndex = 3
        Me.txtSpieler4.Text = "0"
        Me.txtSpieler4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tipHilfe.SetToolTip(Me.txtSpieler4, "Out of a prospecting Player" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the group, values 0-9999" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "are allowed.")
        '
        'txtSpieler5
        '
        Me.txtSpieler5.Location = New System.Drawing.Point(236, 46)
        Me.txtSpieler5.Name = "txtSpieler5"
        Me.txtSpieler5.Size = New System.Drawing.Size(51, 20)
        Me.txtSpieler5.TabIndex = 4
        Me.txtSpieler5.Text = "0"
        Me.txtSpieler5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tipHilfe.SetToolTip(Me.txtSpieler5, "Out of a prospecting Player" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the group, values 0-9999" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "are allowed.")
        '
        'txtSpieler6
        '
        Me.txtSpieler6.Location = New System.Drawing.Point(293, 46)
        Me.txtSpieler6.Name = "txtSpieler6"
        Me.txtSpieler6.Size = New System.Drawing.Size(51, 20)
        Me.txtSpieler6.TabIndex = 5
        Me.txtSpieler6.Text = "0"
        Me.txtSpieler6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tipHilfe.SetToolTip(Me.txtSpieler6, "Out of a prospecting Player" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the group, values 0-9999" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "are allowed.")
        '
        'txtSpieler7
        '
        Me.txtSpieler7.Location = New System.Drawing.Point(350, 46)
        Me.txtSpieler7.Name = "txtSpieler7"
        Me.txtSpieler7.Size = New System.Drawing.Size(51, 20)
        Me.txtSpieler7.TabIndex = 6
        Me.txtSpieler7.Text = "0"
        Me.txtSpieler7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tipHilfe.SetToolTip(Me.txtSpieler7, "Out of a prospecting Player" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the group, values 0-9999" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "are allowed.")
        '
        'txtSpieler8
        '
        Me.txtSpieler8.Location = New System.Drawing.Point(407, 46)
        Me.txtSpieler8.Name = "txtSpieler8"
        Me.txtSpieler8.Size = New System.Drawing.Size(51, 20)
        Me.txtSpieler8.TabIndex = 7
        Me.txtSpieler8.Text = "0"
        Me.txtSpieler8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tipHilfe.SetToolTip(Me.txtSpieler8, "Out of a prospecting Player" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the group, values 0-9999" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "are allowed.")
        '
        'grpFilz
        '
        Me.grpFilz.Controls.Add(Me.txtChallenge2)
        Me.grpFilz.Controls.Add(Me.chkChallenge2)
        Me.grpFilz.Controls.Add(Me.txtChallenge1)
        Me.grpFilz.Controls.Add(Me.chkChallenge1)
        Me.grpFilz.Controls.Add(Me.lblCopyright)
        Me.grpFilz.Controls.Add(Me.txtTruhen)
        Me.grpFilz.Controls.Add(Me.lblTruhen)
        Me.grpFilz.Controls.Add(Me.lblSpieler1)
        Me.grpFilz.Controls.Add(Me.lblSpieler8)
        Me.grpFilz.Controls.Add(Me.txtSpieler8)
        Me.grpFilz.Controls.Add(Me.lblSpieler7)
        Me.grpFilz.Controls.Add(Me.txtSpieler7)
        Me.grpFilz.Controls.Add(Me.lblSpieler6)
        Me.grpFilz.Controls.Add(Me.txtSpieler6)
        Me.grpFilz.Controls.Add(Me.lblSpieler5)
        Me.grpFilz.Controls.Add(Me.txtSpieler5)
        Me.grpFilz.Controls.Add(Me.lblSpieler4)
        Me.grpFilz.Controls.Add(Me.txtSpieler4)
        Me.grpFilz.Controls.Add(Me.lblSpieler3)
        Me.grpFilz.Controls.Add(Me.txtSpieler3)
        Me.grpFilz.Controls.Add(Me.lblSpieler2)
        Me.grpFilz.Controls.Add(Me.txtSpieler2)
        Me.grpFilz.Controls.Add(Me.txtSpieler1)
        Me.grpFilz.Location = New System.Drawing.Point(4, 12)
        Me.grpFilz.Name = "grpFilz"
        Me.grpFilz.Size = New System.Drawing.Size(466, 132)
        Me.grpFilz.TabIndex = 8
        Me.grpFilz.TabStop = False
        Me.grpFilz.Text = "Prospecting of the Players"
        '
        'txtChallenge2
        '
        Me.txtChallenge2.Enabled = False
        Me.txtChallenge2.Location = New System.Drawing.Point(407, 103)
        Me.txtChallenge2.Name = "txtChallenge2"
        Me.txtChallenge2.Size = New System.Drawing.Size(51, 20)
        Me.txtChallenge2.TabIndex = 21
        Me.txtChallenge2.Text = "0"
        Me.txtChallenge2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tipHilfe.SetToolTip(Me.txtChallenge2, "Enter the percentage of the second Challenge," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Values 0-999 are permitted." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'chkChallenge2
        '
        Me.chkChallenge2.AutoSize = True
        Me.chkChallenge2.Location = New System.Drawing.Point(242, 106)
        Me.chkChallenge2.Name = "chkChallenge2"
        Me.chkChallenge2.Size = New System.Drawing.Size(151, 17)
        Me.chkChallenge2.TabIndex = 20
        Me.chkChallenge2.Text = "Challenge 2 completed (%)"
        Me.tipHilfe.SetToolTip(Me.chkChallenge2, "Put a check mark here if the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "second Challenge have been met.")
        Me.chkChallenge2.UseVisualStyleBackColor = True
        '
        'txtChallenge1
        '
        Me.txtChallenge1.Enabled = False
        Me.txtChallenge1.Location = New System.Drawing.Point(179, 104)
        Me.txtChallenge1.Name = "txtChallenge1"
        Me.txtChallenge1.Size = New System.Drawing.Size(51, 20)
        Me.txtChallenge1.TabIndex = 19
        Me.txtChallenge1.Text = "0"
        Me.txtChallenge1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tipHilfe.SetToolTip(Me.txtChallenge1, "Enter the percentage of the first Challenge," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Values 0-999 are permitted." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'chkChallenge1
        '
        Me.chkChallenge1.AutoSize = True
        Me.chkChallenge1.Location = New System.Drawing.Point(13, 106)
        Me.chkChallenge1.Name = "chkChallenge1"
        Me.chkChallenge1.Size = New System.Drawing.Size(151, 17)
        Me.chkChallenge1.TabIndex = 18
        Me.chkChallenge1.Text = "Challenge 1 completed (%)"
        Me.tipHilfe.SetToolTip(Me.chkChallenge1, "Put a check mark here if the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "first Challenge have been met." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.chkChallenge1.UseVisualStyleBackColor = True
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyright.Location = New System.Drawing.Point(263, 0)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(195, 12)
        Me.lblCopyright.TabIndex = 14
        Me.lblCopyright.Text = "Copyright: John Sample - All rights reserved"
        Me.tipHilfe.SetToolTip(Me.lblCopyright, "This tool is still in beta phase." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The icon of the application as the law may" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "protected names of the monsters and items are" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "intellectual property of ANKAMA." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'txtTruhen
        '
        Me.txtTruhen.Location = New System.Drawing.Point(407, 75)
        Me.txtTruhen.Name = "txtTruhen"
        Me.txtTruhen.Size = New System.Drawing.Size(51, 20)
        Me.txtTruhen.TabIndex = 17
        Me.txtTruhen.Text = "0"
        Me.txtTruhen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tipHilfe.SetToolTip(Me.txtTruhen, resources.GetString("txtTruhen.ToolTip"))
        '
        'lblTruhen
        '
        Me.lblTruhen.AutoSize = True
        Me.lblTruhen.Location = New System.Drawing.Point(50, 78)
        Me.lblTruhen.Name = "lblTruhen"
        Me.lblTruhen.Size = New System.Drawing.Size(348, 13)
        Me.lblTruhen.TabIndex = 16
        Me.lblTruhen.Text = "Additional Prospecting what has been achieved by chests or other spells"
        '
        'lblSpieler1
        '
        Me.lblSpieler1.AutoSize = True
        Me.lblSpieler1.Location = New System.Drawing.Point(11, 24)
        Me.lblSpieler1.Name = "lblSpieler1"
        Me.lblSpieler1.Size = New System.Drawing.Size(45, 13)
        Me.lblSpieler1.TabIndex = 8
        Me.lblSpieler1.Text = "Player 1"
        '
        'lblSpieler8
        '
        Me.lblSpieler8.AutoSize = True
        Me.lblSpieler8.Location = New System.Drawing.Point(410, 24)
        Me.lblSpieler8.Name = "lblSpieler8"
        Me.lblSpieler8.Size = New System.Drawing.Size(45, 13)
        Me.lblSpieler8.TabIndex = 15
        Me.lblSpieler8.Text = "Player 8"
        '
        'lblSpieler7
        '
        Me.lblSpieler7.AutoSize = True
        Me.lblSpieler7.Location = New System.Drawing.Point(353, 24)
        Me.lblSpieler7.Name = "lblSpieler7"
        Me.lblSpieler7.Size = New System.Drawing.Size(45, 13)
        Me.lblSpieler7.TabIndex = 14
        Me.lblSpieler7.Text = "Player 7"
        '
        'lblSpieler6
        '
        Me.lblSpieler6.AutoSize = True
        Me.lblSpieler6.Location = New System.Drawing.Point(296, 24)
        Me.lblSpieler6.Name = "lblSpieler6"
        Me.lblSpieler6.Size = New System.Drawing.Size(45, 13)
        Me.lblSpieler6.TabIndex = 13
        Me.lblSpieler6.Text = "Player 6"
        '
        'lblSpieler5
        '
        Me.lblSpieler5.AutoSize = True
        Me.lblSpieler5.Location = New System.Drawing.Point(239, 24)
        Me.lblSpieler5.Name = "lblSpieler5"
        Me.lblSpieler5.Size = New System.Drawing.Size(45, 13)
        Me.lblSpieler5.TabIndex = 12
        Me.lblSpieler5.Text = "Player 5"
        '
        'lblSpieler4
        '
        Me.lblSpieler4.AutoSize = True
        Me.lblSpieler4.Location = New System.Drawing.Point(182, 24)
        Me.lblSpieler4.Name = "lblSpieler4"
        Me.lblSpieler4.Size = New System.Drawing.Size(45, 13)
        Me.lblSpieler4.TabIndex = 11
        Me.lblSpieler4.Text = "Player 4"
        '
        'lblSpieler3
        '
        Me.lblSpieler3.AutoSize = True
        Me.lblSpieler3.Location = New System.Drawing.Point(125, 24)
        Me.lblSpieler3.Name = "lblSpieler3"
        Me.lblSpieler3.Size = New System.Drawing.Size(45, 13)
        Me.lblSpieler3.TabIndex = 10
        Me.lblSpieler3.Text = "Player 3"
        '
        'lblSpieler2
        '
        Me.lblSpieler2.AutoSize = True
        Me.lblSpieler2.Location = New System.Drawing.Point(65, 24)
        Me.lblSpieler2.Name = "lblSpieler2"
        Me.lblSpieler2.Size = New System.Drawing.Size(45, 13)
        Me.lblSpieler2.TabIndex = 9
        Me.lblSpieler2.Text = "Player 2"
        '
        'grpMonster
        '
        Me.grpMonster.Controls.Add(Me.cboMonsterItem)
        Me.grpMonster.Controls.Add(Me.cboAnzahl)
        Me.grpMonster.Controls.Add(Me.lblAnzahl)
        Me.grpMonster.Controls.Add(Me.txtMonster)
        Me.grpMonster.Controls.Add(Me.lblMonster)
        Me.grpMonster.Location = New System.Drawing.Point(5, 150)
        Me.grpMonster.Name = "grpMonster"
        Me.grpMonster.Size = New System.Drawing.Size(465, 75)
        Me.grpMonster.TabIndex = 9
        Me.grpMonster.TabStop = False
        Me.grpMonster.Text = "Monster/Item Drop Chance"
        '
        'cboMonsterItem
        '
        Me.cboMonsterItem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonsterItem.FormattingEnabled = True
        Me.cboMonsterItem.Location = New System.Drawing.Point(8, 19)
        Me.cboMonsterItem.Name = "cboMonsterItem"
        Me.cboMonsterItem.Size = New System.Drawing.Size(448, 21)
        Me.cboMonsterItem.Sorted = True
        Me.cboMonsterItem.TabIndex = 4
        Me.tipHilfe.SetToolTip(Me.cboMonsterItem, resources.GetString("cboMonsterItem.ToolTip"))
        '
        'cboAnzahl
        '
        Me.cboAnzahl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAnzahl.FormattingEnabled = True
        Me.cboAnzahl.Location = New System.Drawing.Point(424, 48)
        Me.cboAnzahl.Name = "cboAnzahl"
        Me.cboAnzahl.Size = New System.Drawing.Size(33, 21)
        Me.cboAnzahl.TabIndex = 3
        Me.tipHilfe.SetToolTip(Me.cboAnzahl, resources.GetString("cboAnzahl.ToolTip"))
        '
        'lblAnzahl
        '
        Me.lblAnzahl.AutoSize = True
        Me.lblAnzahl.Location = New System.Drawing.Point(239, 52)
        Me.lblAnzahl.Name = "lblAnzahl"
        Me.lblAnzahl.Size = New System.Drawing.Size(181, 13)
        Me.lblAnzahl.TabIndex = 2
        Me.lblAnzahl.Text = "Same number of monsters in the mob"
        '
        'txtMonster
        '
        Me.txtMonster.Location = New System.Drawing.Point(178, 48)
        Me.txtMonster.Name = "txtMonster"
        Me.txtMonster.Size = New System.Drawing.Size(51, 20)
        Me.txtMonster.TabIndex = 1
        Me.txtMonster.Text = "100.00"
        Me.txtMonster.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tipHilfe.SetToolTip(Me.txtMonster, "Here for manual input is the drop chance specified," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "permissible values: 0.00 to 100.00 percent." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'lblMonster
        '
        Me.lblMonster.AutoSize = True
        Me.lblMonster.Location = New System.Drawing.Point(11, 52)
        Me.lblMonster.Name = "lblMonster"
        Me.lblMonster.Size = New System.Drawing.Size(161, 13)
        Me.lblMonster.TabIndex = 0
        Me.lblMonster.Text = "Drop chance of the monster in %"
        '
        'grpAuswertung
        '
        Me.grpAuswertung.Controls.Add(Me.lblFilzsperre)
        Me.grpAuswertung.Controls.Add(Me.lblAuswertung)
        Me.grpAuswertung.Location = New System.Drawing.Point(5, 231)
        Me.grpAuswertung.Name = "grpAuswertung"
        Me.grpAuswertung.Size = New System.Drawing.Size(466, 110)
        Me.grpAuswertung.TabIndex = 10
        Me.grpAuswertung.TabStop = False
        Me.grpAuswertung.Text = "Evaluation of the Drop Chance"
        Me.tipHilfe.SetToolTip(Me.grpAuswertung, "Here is the output of the calculated Groupprospecting" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and the calculated drop chance. Furthermore, the under-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "S" & _
                    "tride minimally Prospecting * shown as a red warning." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'lblFilzsperre
        '
        Me.lblFilzsperre.AutoSize = True
        Me.lblFilzsperre.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilzsperre.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblFilzsperre.Location = New System.Drawing.Point(11, 85)
        Me.lblFilzsperre.MaximumSize = New System.Drawing.Size(445, 0)
        Me.lblFilzsperre.MinimumSize = New System.Drawing.Size(445, 0)
        Me.lblFilzsperre.Name = "lblFilzsperre"
        Me.lblFilzsperre.Size = New System.Drawing.Size(445, 17)
        Me.lblFilzsperre.TabIndex = 1
        Me.lblFilzsperre.Text = "New version: minimal Prospecting and Tips have been implemented!"
        Me.lblFilzsperre.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAuswertung
        '
        Me.lblAuswertung.AutoSize = True
        Me.lblAuswertung.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAuswertung.Location = New System.Drawing.Point(11, 26)
        Me.lblAuswertung.MaximumSize = New System.Drawing.Size(450, 0)
        Me.lblAuswertung.Name = "lblAuswertung"
        Me.lblAuswertung.Size = New System.Drawing.Size(295, 17)
        Me.lblAuswertung.TabIndex = 0
        Me.lblAuswertung.Text = "Here are the calculated drop is spent chance!"
        '
        'cmdBerechnen
        '
        Me.cmdBerechnen.Location = New System.Drawing.Point(5, 347)
        Me.cmdBerechnen.Name = "cmdBerechnen"
        Me.cmdBerechnen.Size = New System.Drawing.Size(121, 38)
        Me.cmdBerechnen.TabIndex = 11
        Me.cmdBerechnen.Text = "&Calculate"
        Me.tipHilfe.SetToolTip(Me.cmdBerechnen, "Performs the calculation.")
        Me.cmdBerechnen.UseVisualStyleBackColor = True
        '
        'cmdEnde
        '
        Me.cmdEnde.Location = New System.Drawing.Point(353, 347)
        Me.cmdEnde.Name = "cmdEnde"
        Me.cmdEnde.Size = New System.Drawing.Size(116, 38)
        Me.cmdEnde.TabIndex = 12
        Me.cmdEnde.Text = "&Exit Programm"
        Me.tipHilfe.SetToolTip(Me.cmdEnde, "Exit program.")
        Me.cmdEnde.UseVisualStyleBackColor = True
        '
        'chkSofort
        '
        Me.chkSofort.AutoSize = True
        Me.chkSofort.Location = New System.Drawing.Point(6, 19)
        Me.chkSofort.Name = "chkSofort"
        Me.chkSofort.Size = New System.Drawing.Size(81, 17)
        Me.chkSofort.TabIndex = 13
        Me.chkSofort.Text = "Now count!"
        Me.tipHilfe.SetToolTip(Me.chkSofort, "Enabling this feature saves" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "you the movement of pressing" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the Calculate button!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.chkSofort.UseVisualStyleBackColor = True
        '
        'tipHilfe
        '
        Me.tipHilfe.AutoPopDelay = 10000
        Me.tipHilfe.InitialDelay = 500
        Me.tipHilfe.IsBalloon = True
        Me.tipHilfe.ReshowDelay = 100
        Me.tipHilfe.StripAmpersands = True
        '
        'chkToolTip
        '
        Me.chkToolTip.AutoSize = True
        Me.chkToolTip.Checked = True
        Me.chkToolTip.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkToolTip.Location = New System.Drawing.Point(111, 19)
        Me.chkToolTip.Name = "chkToolTip"
        Me.chkToolTip.Size = New System.Drawing.Size(105, 17)
        Me.chkToolTip.TabIndex = 17
        Me.chkToolTip.Text = "ToolTips on / off"
        Me.tipHilfe.SetToolTip(Me.chkToolTip, "Here you can precisely these small" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Help balloons (tool tips) on" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and off again." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.chkToolTip.UseVisualStyleBackColor = True
        '
        'cmdOptionen
        '
        Me.cmdOptionen.Location = New System.Drawing.Point(208, 363)
        Me.cmdOptionen.Name = "cmdOptionen"
        Me.cmdOptionen.Size = New System.Drawing.Size(139, 22)
        Me.cmdOptionen.TabIndex = 19
        Me.cmdOptionen.Text = "Show options..."
        Me.tipHilfe.SetToolTip(Me.cmdOptionen, "Show options or hide!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.cmdOptionen.UseVisualStyleBackColor = True
        '
        'chkSpeichern
        '
        Me.chkSpeichern.AutoSize = True
        Me.chkSpeichern.Checked = True
        Me.chkSpeichern.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSpeichern.Location = New System.Drawing.Point(234, 18)
        Me.chkSpeichern.Name = "chkSpeichern"
        Me.chkSpeichern.Size = New System.Drawing.Size(220, 17)
        Me.chkSpeichern.TabIndex = 18
        Me.chkSpeichern.Text = "Save Prospecting and the options on exit"
        Me.tipHilfe.SetToolTip(Me.chkSpeichern, "Prospecting of the players 1-8 and the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "set store options!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.chkSpeichern.UseVisualStyleBackColor = True
        '
        'cmdClear
        '
        Me.cmdClear.Location = New System.Drawing.Point(132, 363)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(70, 22)
        Me.cmdClear.TabIndex = 20
        Me.cmdClear.Text = "Clear"
        Me.tipHilfe.SetToolTip(Me.cmdClear, "Deletes the input values of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Players 1-8, and the chests" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "which filled challenges!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.cmdClear.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(158, 336)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(162, 21)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 21
        Me.PictureBox1.TabStop = False
        Me.tipHilfe.SetToolTip(Me.PictureBox1, "Click here to visit the authors blog..." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "...and check for updates!")
        '
        'grpOptionen
        '
        Me.grpOptionen.Controls.Add(Me.chkSpeichern)
        Me.grpOptionen.Controls.Add(Me.chkSofort)
        Me.grpOptionen.Controls.Add(Me.chkToolTip)
        Me.grpOptionen.Location = New System.Drawing.Point(5, 391)
        Me.grpOptionen.Name = "grpOptionen"
        Me.grpOptionen.Size = New System.Drawing.Size(465, 41)
        Me.grpOptionen.TabIndex = 18
        Me.grpOptionen.TabStop = False
        Me.grpOptionen.Text = "Options"
        '
        'frmFilz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(475, 390)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.cmdOptionen)
        Me.Controls.Add(Me.grpOptionen)
        Me.Controls.Add(Me.cmdEnde)
        Me.Controls.Add(Me.cmdBerechnen)
        Me.Controls.Add(Me.grpAuswertung)
        Me.Controls.Add(Me.grpMonster)
        Me.Controls.Add(Me.grpFilz)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(485, 468)
        Me.MinimumSize = New System.Drawing.Size(485, 420)
        Me.Name = "frmFilz"
        Me.Text = "Dofus Drop Chance Calculator V.0.9.4b (Freeware - english)"
        Me.grpFilz.ResumeLayout(False)
        Me.grpFilz.PerformLayout()
        Me.grpMonster.ResumeLayout(False)
        Me.grpMonster.PerformLayout()
        Me.grpAuswertung.ResumeLayout(False)
        Me.grpAuswertung.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOptionen.ResumeLayout(False)
        Me.grpOptionen.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtSpieler1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSpieler2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSpieler3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSpieler4 As System.Windows.Forms.TextBox
    Friend WithEvents txtSpieler5 As System.Windows.Forms.TextBox
    Friend WithEvents txtSpieler6 As System.Windows.Forms.TextBox
    Friend WithEvents txtSpieler7 As System.Windows.Forms.TextBox
    Friend WithEvents txtSpieler8 As System.Windows.Forms.TextBox
    Friend WithEvents grpFilz As System.Windows.Forms.GroupBox
    Friend WithEvents lblSpieler1 As System.Windows.Forms.Label
    Friend WithEvents lblSpieler8 As System.Windows.Forms.Label
    Friend WithEvents lblSpieler7 As System.Windows.Forms.Label
    Friend WithEvents lblSpieler6 As System.Windows.Forms.Label
    Friend WithEvents lblSpieler5 As System.Windows.Forms.Label
    Friend WithEvents lblSpieler4 As System.Windows.Forms.Label
    Friend WithEvents lblSpieler3 As System.Windows.Forms.Label
    Friend WithEvents lblSpieler2 As System.Windows.Forms.Label
    Friend WithEvents grpMonster As System.Windows.Forms.GroupBox
    Friend WithEvents txtMonster As System.Windows.Forms.TextBox
    Friend WithEvents lblMonster As System.Windows.Forms.Label
    Friend WithEvents lblAnzahl As System.Windows.Forms.Label
    Friend WithEvents grpAuswertung As System.Windows.Forms.GroupBox
    Friend WithEvents lblAuswertung As System.Windows.Forms.Label
    Friend WithEvents cmdBerechnen As System.Windows.Forms.Button
    Friend WithEvents cmdEnde As System.Windows.Forms.Button
    Friend WithEvents chkSofort As System.Windows.Forms.CheckBox
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents cboAnzahl As System.Windows.Forms.ComboBox
    Friend WithEvents cboMonsterItem As System.Windows.Forms.ComboBox
    Friend WithEvents lblTruhen As System.Windows.Forms.Label
    Friend WithEvents txtTruhen As System.Windows.Forms.TextBox
    Friend WithEvents chkChallenge2 As System.Windows.Forms.CheckBox
    Friend WithEvents txtChallenge1 As System.Windows.Forms.TextBox
    Friend WithEvents chkChallenge1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtChallenge2 As System.Windows.Forms.TextBox
    Friend WithEvents lblFilzsperre As System.Windows.Forms.Label
    Friend WithEvents tipHilfe As System.Windows.Forms.ToolTip
    Friend WithEvents chkToolTip As System.Windows.Forms.CheckBox
    Friend WithEvents grpOptionen As System.Windows.Forms.GroupBox
    Friend WithEvents cmdOptionen As System.Windows.Forms.Button
    Friend WithEvents chkSpeichern As System.Windows.Forms.CheckBox
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
