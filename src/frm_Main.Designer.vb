<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.AF28 = New System.Windows.Forms.CheckBox()
        Me.AF27 = New System.Windows.Forms.CheckBox()
        Me.AF26 = New System.Windows.Forms.CheckBox()
        Me.AF25 = New System.Windows.Forms.CheckBox()
        Me.AF24 = New System.Windows.Forms.CheckBox()
        Me.AF23 = New System.Windows.Forms.CheckBox()
        Me.AF22 = New System.Windows.Forms.CheckBox()
        Me.AF21 = New System.Windows.Forms.CheckBox()
        Me.AF20 = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.F45 = New System.Windows.Forms.CheckBox()
        Me.F44 = New System.Windows.Forms.CheckBox()
        Me.F43 = New System.Windows.Forms.CheckBox()
        Me.F42 = New System.Windows.Forms.CheckBox()
        Me.F41 = New System.Windows.Forms.CheckBox()
        Me.F40 = New System.Windows.Forms.CheckBox()
        Me.F39 = New System.Windows.Forms.CheckBox()
        Me.F38 = New System.Windows.Forms.CheckBox()
        Me.F37 = New System.Windows.Forms.CheckBox()
        Me.F36 = New System.Windows.Forms.CheckBox()
        Me.F35 = New System.Windows.Forms.CheckBox()
        Me.F34 = New System.Windows.Forms.CheckBox()
        Me.F33 = New System.Windows.Forms.CheckBox()
        Me.F32 = New System.Windows.Forms.CheckBox()
        Me.F31 = New System.Windows.Forms.CheckBox()
        Me.F30 = New System.Windows.Forms.CheckBox()
        Me.F29 = New System.Windows.Forms.CheckBox()
        Me.F28 = New System.Windows.Forms.CheckBox()
        Me.F27 = New System.Windows.Forms.CheckBox()
        Me.F26 = New System.Windows.Forms.CheckBox()
        Me.F25 = New System.Windows.Forms.CheckBox()
        Me.F24 = New System.Windows.Forms.CheckBox()
        Me.F23 = New System.Windows.Forms.CheckBox()
        Me.F22 = New System.Windows.Forms.CheckBox()
        Me.F21 = New System.Windows.Forms.CheckBox()
        Me.F20 = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ZeitExportieren = New System.Windows.Forms.CheckBox()
        Me.Btn_Export = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Lbl_Status = New System.Windows.Forms.Label()
        Me.DriveListBox1 = New Microsoft.VisualBasic.Compatibility.VB6.DriveListBox()
        Me.Separator = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.StepSelect = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DriveListBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(390, 50)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Laufwerk auswählen"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.AF28)
        Me.GroupBox2.Controls.Add(Me.AF27)
        Me.GroupBox2.Controls.Add(Me.AF26)
        Me.GroupBox2.Controls.Add(Me.AF25)
        Me.GroupBox2.Controls.Add(Me.AF24)
        Me.GroupBox2.Controls.Add(Me.AF23)
        Me.GroupBox2.Controls.Add(Me.AF22)
        Me.GroupBox2.Controls.Add(Me.AF21)
        Me.GroupBox2.Controls.Add(Me.AF20)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 68)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(390, 93)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Welcher Analogwert soll exportiert werden ?"
        '
        'AF28
        '
        Me.AF28.AutoSize = True
        Me.AF28.Location = New System.Drawing.Point(187, 65)
        Me.AF28.Name = "AF28"
        Me.AF28.Size = New System.Drawing.Size(68, 17)
        Me.AF28.TabIndex = 8
        Me.AF28.Text = "aH Delta"
        Me.AF28.UseVisualStyleBackColor = True
        '
        'AF27
        '
        Me.AF27.AutoSize = True
        Me.AF27.Checked = True
        Me.AF27.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AF27.Location = New System.Drawing.Point(95, 65)
        Me.AF27.Name = "AF27"
        Me.AF27.Size = New System.Drawing.Size(78, 17)
        Me.AF27.TabIndex = 7
        Me.AF27.Text = "aH Aussen"
        Me.AF27.UseVisualStyleBackColor = True
        '
        'AF26
        '
        Me.AF26.AutoSize = True
        Me.AF26.Checked = True
        Me.AF26.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AF26.Location = New System.Drawing.Point(6, 65)
        Me.AF26.Name = "AF26"
        Me.AF26.Size = New System.Drawing.Size(70, 17)
        Me.AF26.TabIndex = 6
        Me.AF26.Text = "aH Innen"
        Me.AF26.UseVisualStyleBackColor = True
        '
        'AF25
        '
        Me.AF25.AutoSize = True
        Me.AF25.Location = New System.Drawing.Point(187, 42)
        Me.AF25.Name = "AF25"
        Me.AF25.Size = New System.Drawing.Size(81, 17)
        Me.AF25.TabIndex = 5
        Me.AF25.Text = "Temp Delta"
        Me.AF25.UseVisualStyleBackColor = True
        '
        'AF24
        '
        Me.AF24.AutoSize = True
        Me.AF24.Location = New System.Drawing.Point(95, 42)
        Me.AF24.Name = "AF24"
        Me.AF24.Size = New System.Drawing.Size(91, 17)
        Me.AF24.TabIndex = 4
        Me.AF24.Text = "Temp Aussen"
        Me.AF24.UseVisualStyleBackColor = True
        '
        'AF23
        '
        Me.AF23.AutoSize = True
        Me.AF23.Location = New System.Drawing.Point(6, 42)
        Me.AF23.Name = "AF23"
        Me.AF23.Size = New System.Drawing.Size(83, 17)
        Me.AF23.TabIndex = 3
        Me.AF23.Text = "Temp Innen"
        Me.AF23.UseVisualStyleBackColor = True
        '
        'AF22
        '
        Me.AF22.AutoSize = True
        Me.AF22.Location = New System.Drawing.Point(187, 19)
        Me.AF22.Name = "AF22"
        Me.AF22.Size = New System.Drawing.Size(65, 17)
        Me.AF22.TabIndex = 2
        Me.AF22.Text = "rH Delta"
        Me.AF22.UseVisualStyleBackColor = True
        '
        'AF21
        '
        Me.AF21.AutoSize = True
        Me.AF21.Location = New System.Drawing.Point(95, 19)
        Me.AF21.Name = "AF21"
        Me.AF21.Size = New System.Drawing.Size(75, 17)
        Me.AF21.TabIndex = 1
        Me.AF21.Text = "rH Aussen"
        Me.AF21.UseVisualStyleBackColor = True
        '
        'AF20
        '
        Me.AF20.AutoSize = True
        Me.AF20.Checked = True
        Me.AF20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AF20.Location = New System.Drawing.Point(6, 19)
        Me.AF20.Name = "AF20"
        Me.AF20.Size = New System.Drawing.Size(67, 17)
        Me.AF20.TabIndex = 0
        Me.AF20.Text = "rH Innen"
        Me.AF20.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.F45)
        Me.GroupBox3.Controls.Add(Me.F44)
        Me.GroupBox3.Controls.Add(Me.F43)
        Me.GroupBox3.Controls.Add(Me.F42)
        Me.GroupBox3.Controls.Add(Me.F41)
        Me.GroupBox3.Controls.Add(Me.F40)
        Me.GroupBox3.Controls.Add(Me.F39)
        Me.GroupBox3.Controls.Add(Me.F38)
        Me.GroupBox3.Controls.Add(Me.F37)
        Me.GroupBox3.Controls.Add(Me.F36)
        Me.GroupBox3.Controls.Add(Me.F35)
        Me.GroupBox3.Controls.Add(Me.F34)
        Me.GroupBox3.Controls.Add(Me.F33)
        Me.GroupBox3.Controls.Add(Me.F32)
        Me.GroupBox3.Controls.Add(Me.F31)
        Me.GroupBox3.Controls.Add(Me.F30)
        Me.GroupBox3.Controls.Add(Me.F29)
        Me.GroupBox3.Controls.Add(Me.F28)
        Me.GroupBox3.Controls.Add(Me.F27)
        Me.GroupBox3.Controls.Add(Me.F26)
        Me.GroupBox3.Controls.Add(Me.F25)
        Me.GroupBox3.Controls.Add(Me.F24)
        Me.GroupBox3.Controls.Add(Me.F23)
        Me.GroupBox3.Controls.Add(Me.F22)
        Me.GroupBox3.Controls.Add(Me.F21)
        Me.GroupBox3.Controls.Add(Me.F20)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 167)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(390, 230)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Welcher  Binärwert soll exportiert werden ?"
        '
        'F45
        '
        Me.F45.AutoSize = True
        Me.F45.Location = New System.Drawing.Point(131, 203)
        Me.F45.Name = "F45"
        Me.F45.Size = New System.Drawing.Size(105, 17)
        Me.F45.TabIndex = 26
        Me.F45.Text = "Aussenfühler OK"
        Me.F45.UseVisualStyleBackColor = True
        '
        'F44
        '
        Me.F44.AutoSize = True
        Me.F44.Location = New System.Drawing.Point(6, 203)
        Me.F44.Name = "F44"
        Me.F44.Size = New System.Drawing.Size(97, 17)
        Me.F44.TabIndex = 25
        Me.F44.Text = "Innenfühler OK"
        Me.F44.UseVisualStyleBackColor = True
        '
        'F43
        '
        Me.F43.AutoSize = True
        Me.F43.Location = New System.Drawing.Point(255, 180)
        Me.F43.Name = "F43"
        Me.F43.Size = New System.Drawing.Size(113, 17)
        Me.F43.TabIndex = 24
        Me.F43.Text = "R2 Relaisausgang"
        Me.F43.UseVisualStyleBackColor = True
        '
        'F42
        '
        Me.F42.AutoSize = True
        Me.F42.Location = New System.Drawing.Point(131, 180)
        Me.F42.Name = "F42"
        Me.F42.Size = New System.Drawing.Size(89, 17)
        Me.F42.TabIndex = 23
        Me.F42.Text = "R2 Pausezeit"
        Me.F42.UseVisualStyleBackColor = True
        '
        'F41
        '
        Me.F41.AutoSize = True
        Me.F41.Location = New System.Drawing.Point(6, 180)
        Me.F41.Name = "F41"
        Me.F41.Size = New System.Drawing.Size(80, 17)
        Me.F41.TabIndex = 22
        Me.F41.Text = "R2 Laufzeit"
        Me.F41.UseVisualStyleBackColor = True
        '
        'F40
        '
        Me.F40.AutoSize = True
        Me.F40.Location = New System.Drawing.Point(255, 157)
        Me.F40.Name = "F40"
        Me.F40.Size = New System.Drawing.Size(100, 17)
        Me.F40.TabIndex = 21
        Me.F40.Text = "R2 Zyklus aktiv"
        Me.F40.UseVisualStyleBackColor = True
        '
        'F39
        '
        Me.F39.AutoSize = True
        Me.F39.Location = New System.Drawing.Point(131, 157)
        Me.F39.Name = "F39"
        Me.F39.Size = New System.Drawing.Size(109, 17)
        Me.F39.TabIndex = 20
        Me.F39.Text = "R2 Freigabe Auto"
        Me.F39.UseVisualStyleBackColor = True
        '
        'F38
        '
        Me.F38.AutoSize = True
        Me.F38.Location = New System.Drawing.Point(6, 157)
        Me.F38.Name = "F38"
        Me.F38.Size = New System.Drawing.Size(114, 17)
        Me.F38.TabIndex = 19
        Me.F38.Text = "R2 BTRA Auto ein"
        Me.F38.UseVisualStyleBackColor = True
        '
        'F37
        '
        Me.F37.AutoSize = True
        Me.F37.Location = New System.Drawing.Point(255, 134)
        Me.F37.Name = "F37"
        Me.F37.Size = New System.Drawing.Size(118, 17)
        Me.F37.TabIndex = 18
        Me.F37.Text = "R2 BTRA Hand ein"
        Me.F37.UseVisualStyleBackColor = True
        '
        'F36
        '
        Me.F36.AutoSize = True
        Me.F36.Location = New System.Drawing.Point(131, 134)
        Me.F36.Name = "F36"
        Me.F36.Size = New System.Drawing.Size(121, 17)
        Me.F36.TabIndex = 17
        Me.F36.Text = "R2 BTRA Hand aus"
        Me.F36.UseVisualStyleBackColor = True
        '
        'F35
        '
        Me.F35.AutoSize = True
        Me.F35.Checked = True
        Me.F35.CheckState = System.Windows.Forms.CheckState.Checked
        Me.F35.Location = New System.Drawing.Point(6, 134)
        Me.F35.Name = "F35"
        Me.F35.Size = New System.Drawing.Size(113, 17)
        Me.F35.TabIndex = 16
        Me.F35.Text = "R1 Relaisausgang"
        Me.F35.UseVisualStyleBackColor = True
        '
        'F34
        '
        Me.F34.AutoSize = True
        Me.F34.Location = New System.Drawing.Point(255, 111)
        Me.F34.Name = "F34"
        Me.F34.Size = New System.Drawing.Size(89, 17)
        Me.F34.TabIndex = 15
        Me.F34.Text = "R1 Pausezeit"
        Me.F34.UseVisualStyleBackColor = True
        '
        'F33
        '
        Me.F33.AutoSize = True
        Me.F33.Location = New System.Drawing.Point(131, 111)
        Me.F33.Name = "F33"
        Me.F33.Size = New System.Drawing.Size(80, 17)
        Me.F33.TabIndex = 14
        Me.F33.Text = "R1 Laufzeit"
        Me.F33.UseVisualStyleBackColor = True
        '
        'F32
        '
        Me.F32.AutoSize = True
        Me.F32.Location = New System.Drawing.Point(6, 111)
        Me.F32.Name = "F32"
        Me.F32.Size = New System.Drawing.Size(100, 17)
        Me.F32.TabIndex = 13
        Me.F32.Text = "R1 Zyklus aktiv"
        Me.F32.UseVisualStyleBackColor = True
        '
        'F31
        '
        Me.F31.AutoSize = True
        Me.F31.Location = New System.Drawing.Point(255, 88)
        Me.F31.Name = "F31"
        Me.F31.Size = New System.Drawing.Size(122, 17)
        Me.F31.TabIndex = 12
        Me.F31.Text = "R1 Sperre durch SU"
        Me.F31.UseVisualStyleBackColor = True
        '
        'F30
        '
        Me.F30.AutoSize = True
        Me.F30.Location = New System.Drawing.Point(131, 88)
        Me.F30.Name = "F30"
        Me.F30.Size = New System.Drawing.Size(106, 17)
        Me.F30.TabIndex = 11
        Me.F30.Text = "R1 Mindestlüften"
        Me.F30.UseVisualStyleBackColor = True
        '
        'F29
        '
        Me.F29.AutoSize = True
        Me.F29.Location = New System.Drawing.Point(6, 88)
        Me.F29.Name = "F29"
        Me.F29.Size = New System.Drawing.Size(98, 17)
        Me.F29.TabIndex = 10
        Me.F29.Text = "R1 Pausezeit 0"
        Me.F29.UseVisualStyleBackColor = True
        '
        'F28
        '
        Me.F28.AutoSize = True
        Me.F28.Location = New System.Drawing.Point(255, 65)
        Me.F28.Name = "F28"
        Me.F28.Size = New System.Drawing.Size(102, 17)
        Me.F28.TabIndex = 9
        Me.F28.Text = "R1 Freigabe SU"
        Me.F28.UseVisualStyleBackColor = True
        '
        'F27
        '
        Me.F27.AutoSize = True
        Me.F27.Location = New System.Drawing.Point(131, 65)
        Me.F27.Name = "F27"
        Me.F27.Size = New System.Drawing.Size(109, 17)
        Me.F27.TabIndex = 8
        Me.F27.Text = "R1 Freigabe Auto"
        Me.F27.UseVisualStyleBackColor = True
        '
        'F26
        '
        Me.F26.AutoSize = True
        Me.F26.Location = New System.Drawing.Point(6, 65)
        Me.F26.Name = "F26"
        Me.F26.Size = New System.Drawing.Size(120, 17)
        Me.F26.TabIndex = 7
        Me.F26.Text = "R1 BTRA Schaltuhr"
        Me.F26.UseVisualStyleBackColor = True
        '
        'F25
        '
        Me.F25.AutoSize = True
        Me.F25.Location = New System.Drawing.Point(255, 42)
        Me.F25.Name = "F25"
        Me.F25.Size = New System.Drawing.Size(114, 17)
        Me.F25.TabIndex = 6
        Me.F25.Text = "R1 BTRA Auto ein"
        Me.F25.UseVisualStyleBackColor = True
        '
        'F24
        '
        Me.F24.AutoSize = True
        Me.F24.Location = New System.Drawing.Point(131, 42)
        Me.F24.Name = "F24"
        Me.F24.Size = New System.Drawing.Size(118, 17)
        Me.F24.TabIndex = 5
        Me.F24.Text = "R1 BTRA Hand ein"
        Me.F24.UseVisualStyleBackColor = True
        '
        'F23
        '
        Me.F23.AutoSize = True
        Me.F23.Location = New System.Drawing.Point(6, 42)
        Me.F23.Name = "F23"
        Me.F23.Size = New System.Drawing.Size(121, 17)
        Me.F23.TabIndex = 4
        Me.F23.Text = "R1 BTRA Hand aus"
        Me.F23.UseVisualStyleBackColor = True
        '
        'F22
        '
        Me.F22.AutoSize = True
        Me.F22.Location = New System.Drawing.Point(256, 19)
        Me.F22.Name = "F22"
        Me.F22.Size = New System.Drawing.Size(117, 17)
        Me.F22.TabIndex = 3
        Me.F22.Text = "Mindestfeuchte OK"
        Me.F22.UseVisualStyleBackColor = True
        '
        'F21
        '
        Me.F21.AutoSize = True
        Me.F21.Location = New System.Drawing.Point(131, 19)
        Me.F21.Name = "F21"
        Me.F21.Size = New System.Drawing.Size(98, 17)
        Me.F21.TabIndex = 2
        Me.F21.Text = "Frostschutz OK"
        Me.F21.UseVisualStyleBackColor = True
        '
        'F20
        '
        Me.F20.AutoSize = True
        Me.F20.Location = New System.Drawing.Point(6, 19)
        Me.F20.Name = "F20"
        Me.F20.Size = New System.Drawing.Size(96, 17)
        Me.F20.TabIndex = 1
        Me.F20.Text = "Sommerbetrieb"
        Me.F20.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.StepSelect)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.Separator)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.ZeitExportieren)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 403)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(390, 64)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Diverse Einstellungen"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(143, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Trennzeichen:"
        '
        'ZeitExportieren
        '
        Me.ZeitExportieren.AutoSize = True
        Me.ZeitExportieren.Checked = True
        Me.ZeitExportieren.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ZeitExportieren.Location = New System.Drawing.Point(7, 19)
        Me.ZeitExportieren.Name = "ZeitExportieren"
        Me.ZeitExportieren.Size = New System.Drawing.Size(115, 17)
        Me.ZeitExportieren.TabIndex = 25
        Me.ZeitExportieren.Text = "Zeit mit exportieren"
        Me.ZeitExportieren.UseVisualStyleBackColor = True
        '
        'Btn_Export
        '
        Me.Btn_Export.Location = New System.Drawing.Point(12, 473)
        Me.Btn_Export.Name = "Btn_Export"
        Me.Btn_Export.Size = New System.Drawing.Size(390, 30)
        Me.Btn_Export.TabIndex = 5
        Me.Btn_Export.Text = "Exportieren"
        Me.Btn_Export.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Lbl_Status)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 504)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(390, 55)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Status:"
        '
        'Lbl_Status
        '
        Me.Lbl_Status.AutoSize = True
        Me.Lbl_Status.Location = New System.Drawing.Point(34, 25)
        Me.Lbl_Status.Name = "Lbl_Status"
        Me.Lbl_Status.Size = New System.Drawing.Size(0, 13)
        Me.Lbl_Status.TabIndex = 0
        '
        'DriveListBox1
        '
        Me.DriveListBox1.FormattingEnabled = True
        Me.DriveListBox1.Location = New System.Drawing.Point(5, 19)
        Me.DriveListBox1.Name = "DriveListBox1"
        Me.DriveListBox1.Size = New System.Drawing.Size(379, 21)
        Me.DriveListBox1.TabIndex = 0
        '
        'Separator
        '
        Me.Separator.FormattingEnabled = True
        Me.Separator.Location = New System.Drawing.Point(224, 15)
        Me.Separator.Name = "Separator"
        Me.Separator.Size = New System.Drawing.Size(149, 21)
        Me.Separator.TabIndex = 28
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Werte jeden"
        '
        'StepSelect
        '
        Me.StepSelect.FormattingEnabled = True
        Me.StepSelect.Location = New System.Drawing.Point(80, 38)
        Me.StepSelect.Name = "StepSelect"
        Me.StepSelect.Size = New System.Drawing.Size(72, 21)
        Me.StepSelect.TabIndex = 30
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(153, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Eintrag aus"
        '
        'frm_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(412, 560)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Btn_Export)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Main"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hydrothyr 5 Log Converter"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents AF27 As System.Windows.Forms.CheckBox
    Friend WithEvents AF26 As System.Windows.Forms.CheckBox
    Friend WithEvents AF25 As System.Windows.Forms.CheckBox
    Friend WithEvents AF24 As System.Windows.Forms.CheckBox
    Friend WithEvents AF23 As System.Windows.Forms.CheckBox
    Friend WithEvents AF22 As System.Windows.Forms.CheckBox
    Friend WithEvents AF21 As System.Windows.Forms.CheckBox
    Friend WithEvents AF20 As System.Windows.Forms.CheckBox
    Friend WithEvents AF28 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents F22 As System.Windows.Forms.CheckBox
    Friend WithEvents F21 As System.Windows.Forms.CheckBox
    Friend WithEvents F20 As System.Windows.Forms.CheckBox
    Friend WithEvents F24 As System.Windows.Forms.CheckBox
    Friend WithEvents F23 As System.Windows.Forms.CheckBox
    Friend WithEvents F25 As System.Windows.Forms.CheckBox
    Friend WithEvents F28 As System.Windows.Forms.CheckBox
    Friend WithEvents F27 As System.Windows.Forms.CheckBox
    Friend WithEvents F26 As System.Windows.Forms.CheckBox
    Friend WithEvents F31 As System.Windows.Forms.CheckBox
    Friend WithEvents F30 As System.Windows.Forms.CheckBox
    Friend WithEvents F29 As System.Windows.Forms.CheckBox
    Friend WithEvents F34 As System.Windows.Forms.CheckBox
    Friend WithEvents F33 As System.Windows.Forms.CheckBox
    Friend WithEvents F32 As System.Windows.Forms.CheckBox
    Friend WithEvents F45 As System.Windows.Forms.CheckBox
    Friend WithEvents F44 As System.Windows.Forms.CheckBox
    Friend WithEvents F43 As System.Windows.Forms.CheckBox
    Friend WithEvents F42 As System.Windows.Forms.CheckBox
    Friend WithEvents F41 As System.Windows.Forms.CheckBox
    Friend WithEvents F40 As System.Windows.Forms.CheckBox
    Friend WithEvents F39 As System.Windows.Forms.CheckBox
    Friend WithEvents F38 As System.Windows.Forms.CheckBox
    Friend WithEvents F37 As System.Windows.Forms.CheckBox
    Friend WithEvents F36 As System.Windows.Forms.CheckBox
    Friend WithEvents F35 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ZeitExportieren As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_Export As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Status As System.Windows.Forms.Label
    Friend WithEvents DriveListBox1 As Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
    Friend WithEvents Separator As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents StepSelect As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
