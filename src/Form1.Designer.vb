Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents CriticalHit As System.Windows.Forms.CheckBox
    Friend WithEvents HoldItemBonus As System.Windows.Forms.ComboBox
    Friend WithEvents Defense As System.Windows.Forms.ComboBox
    Friend WithEvents Attacks As System.Windows.Forms.ComboBox
    Friend WithEvents AttackPower As System.Windows.Forms.ComboBox
    Friend WithEvents DefenseType2 As System.Windows.Forms.ComboBox
    Friend WithEvents DefenseType As System.Windows.Forms.ComboBox
    Friend WithEvents AttackType As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents HPDrained As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MoveSame As System.Windows.Forms.RadioButton
    Friend WithEvents Move1of2 As System.Windows.Forms.RadioButton
    Friend WithEvents MoveDiff As System.Windows.Forms.RadioButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents SpecialMove As System.Windows.Forms.RadioButton
    Friend WithEvents MinusSpecialMove As System.Windows.Forms.RadioButton
    Friend WithEvents NoSpecialMove As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents OpponentsHP As System.Windows.Forms.ComboBox
    Friend WithEvents HPRemaining As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TimesMoveHit As System.Windows.Forms.ComboBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents HPBar As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents BarUpdateSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TotHP As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents SpDefense As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LowHPTraitBonus As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents NatureNeutral As System.Windows.Forms.RadioButton
    Friend WithEvents NatureBoost As System.Windows.Forms.RadioButton
    Friend WithEvents NatureReduction As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents RandomNumber As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents OffBoostNo As System.Windows.Forms.RadioButton
    Friend WithEvents OffNatureBoost As System.Windows.Forms.RadioButton
    Friend WithEvents OffNatureReduction As System.Windows.Forms.RadioButton
    Friend WithEvents Label22 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.AttackType = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DefenseType = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DefenseType2 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.AttackPower = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Attacks = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Defense = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.SpDefense = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Level = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.RandomNumber = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.HoldItemBonus = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TimesMoveHit = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.OpponentsHP = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.BarUpdateSpeed = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.MoveSame = New System.Windows.Forms.RadioButton()
        Me.Move1of2 = New System.Windows.Forms.RadioButton()
        Me.MoveDiff = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.SpecialMove = New System.Windows.Forms.RadioButton()
        Me.MinusSpecialMove = New System.Windows.Forms.RadioButton()
        Me.NoSpecialMove = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.NatureNeutral = New System.Windows.Forms.RadioButton()
        Me.NatureBoost = New System.Windows.Forms.RadioButton()
        Me.NatureReduction = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.OffBoostNo = New System.Windows.Forms.RadioButton()
        Me.OffNatureBoost = New System.Windows.Forms.RadioButton()
        Me.OffNatureReduction = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CriticalHit = New System.Windows.Forms.CheckBox()
        Me.LowHPTraitBonus = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.AbilityBonus = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.DefAbilityBonus = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.HPDrained = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.HPRemaining = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TotHP = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.HPBar = New System.Windows.Forms.Label()
        Me.HPProg = New System.Windows.Forms.ProgressBar()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 12)
        Me.Label11.Text = "Inputs"
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 39)
        Me.Label1.Text = "Move type:"
        Me.AttackType.Items.AddRange(New Object() {"Normal", "Fire", "Water", "Electric", "Grass", "Ice", "Fighting", "Poison", "Ground", "Flying", "Psychic", "Bug", "Rock", "Ghost", "Dragon", "Dark", "Steel"})
        Me.AttackType.Location = New System.Drawing.Point(160, 36)
        Me.AttackType.Size = New System.Drawing.Size(100, 21)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 66)
        Me.Label2.Text = "Defender's type:"
        Me.DefenseType.Items.AddRange(New Object() {"Normal", "Fire", "Water", "Electric", "Grass", "Ice", "Fighting", "Poison", "Ground", "Flying", "Psychic", "Bug", "Rock", "Ghost", "Dragon", "Dark", "Steel"})
        Me.DefenseType.Location = New System.Drawing.Point(160, 63)
        Me.DefenseType.Size = New System.Drawing.Size(100, 21)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 93)
        Me.Label3.Text = "Defender's second type:"
        Me.DefenseType2.Items.AddRange(New Object() {"", "Normal", "Fire", "Water", "Electric", "Grass", "Ice", "Fighting", "Poison", "Ground", "Flying", "Psychic", "Bug", "Rock", "Ghost", "Dragon", "Dark", "Steel"})
        Me.DefenseType2.Location = New System.Drawing.Point(160, 90)
        Me.DefenseType2.Size = New System.Drawing.Size(100, 21)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 120)
        Me.Label4.Text = "Move power:"
        Me.AttackPower.Items.AddRange(New Object() {"10", "15", "20", "25", "30", "35", "40", "45", "50", "55", "60", "65", "70", "75", "80", "85", "90", "95", "100", "105", "110", "115", "120", "125", "130", "135", "140", "145", "150", "155", "160", "165", "170", "175", "180", "185", "190", "195", "200", "205", "210", "215", "220", "225", "230", "235", "240", "245", "250"})
        Me.AttackPower.Location = New System.Drawing.Point(160, 117)
        Me.AttackPower.Size = New System.Drawing.Size(100, 21)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 147)
        Me.Label5.Text = "Attacker's Attack:"
        Me.Attacks.Items.AddRange(New Object() {"10", "20", "30", "40", "50", "60", "70", "80", "90", "100", "110", "120", "130", "140", "150", "160", "170", "180", "190", "200", "210", "220", "230", "240", "250", "260", "270", "280", "290", "300", "310", "320", "330", "340", "350", "360", "370", "380", "390", "400"})
        Me.Attacks.Location = New System.Drawing.Point(160, 144)
        Me.Attacks.Size = New System.Drawing.Size(100, 21)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 174)
        Me.Label6.Text = "Defender's Defense:"
        Me.Defense.Items.AddRange(New Object() {"10", "20", "30", "40", "50", "60", "70", "80", "90", "100", "110", "120", "130", "140", "150", "160", "170", "180", "190", "200", "210", "220", "230", "240", "250", "260", "270", "280", "290", "300", "310", "320", "330", "340", "350", "360", "370", "380", "390", "400"})
        Me.Defense.Location = New System.Drawing.Point(160, 171)
        Me.Defense.Size = New System.Drawing.Size(100, 21)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 201)
        Me.Label18.Text = "Defender's Sp. Defense:"
        Me.SpDefense.Items.AddRange(New Object() {"10", "20", "30", "40", "50", "60", "70", "80", "90", "100", "110", "120", "130", "140", "150", "160", "170", "180", "190", "200", "210", "220", "230", "240", "250", "260", "270", "280", "290", "300", "310", "320", "330", "340", "350", "360", "370", "380", "390", "400"})
        Me.SpDefense.Location = New System.Drawing.Point(160, 198)
        Me.SpDefense.Size = New System.Drawing.Size(100, 21)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 228)
        Me.Label7.Text = "Level:"
        Me.Level.Items.AddRange(New Object() {"5", "10", "15", "20", "25", "30", "35", "40", "45", "50", "55", "60", "65", "70", "75", "80", "85", "90", "95", "100"})
        Me.Level.Location = New System.Drawing.Point(160, 225)
        Me.Level.Size = New System.Drawing.Size(100, 21)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(12, 255)
        Me.Label20.Text = "Damage roll:"
        Me.RandomNumber.Items.AddRange(New Object() {"85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100"})
        Me.RandomNumber.Location = New System.Drawing.Point(160, 252)
        Me.RandomNumber.Size = New System.Drawing.Size(100, 21)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 282)
        Me.Label8.Text = "Hold item bonus:"
        Me.HoldItemBonus.Items.AddRange(New Object() {"0.5", "1", "1.1", "1.5", "2"})
        Me.HoldItemBonus.Location = New System.Drawing.Point(160, 279)
        Me.HoldItemBonus.Size = New System.Drawing.Size(100, 21)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 309)
        Me.Label14.Text = "Times the move hits:"
        Me.TimesMoveHit.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.TimesMoveHit.Location = New System.Drawing.Point(160, 306)
        Me.TimesMoveHit.Size = New System.Drawing.Size(100, 21)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 336)
        Me.Label13.Text = "Opponent's HP:"
        Me.OpponentsHP.Items.AddRange(New Object() {"100", "150", "200", "250", "300", "350", "400", "450", "500"})
        Me.OpponentsHP.Location = New System.Drawing.Point(160, 333)
        Me.OpponentsHP.Size = New System.Drawing.Size(100, 21)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 363)
        Me.Label16.Text = "Bar speed (ms per HP):"
        Me.BarUpdateSpeed.Items.AddRange(New Object() {"1", "10", "50", "100"})
        Me.BarUpdateSpeed.Location = New System.Drawing.Point(160, 360)
        Me.BarUpdateSpeed.Size = New System.Drawing.Size(100, 21)
        Me.Button1.Location = New System.Drawing.Point(160, 390)
        Me.Button1.Size = New System.Drawing.Size(100, 25)
        Me.Button1.Text = "Calculate"
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(280, 12)
        Me.Label21.Text = "Modifiers"
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.MoveSame, Me.Move1of2, Me.MoveDiff})
        Me.GroupBox1.Location = New System.Drawing.Point(280, 36)
        Me.GroupBox1.Size = New System.Drawing.Size(250, 92)
        Me.GroupBox1.Text = "Move's type match"
        Me.MoveSame.AutoSize = True
        Me.MoveSame.Location = New System.Drawing.Point(10, 20)
        Me.MoveSame.Text = "Same type as attacker (x1.5)"
        Me.Move1of2.AutoSize = True
        Me.Move1of2.Location = New System.Drawing.Point(10, 42)
        Me.Move1of2.Text = "One of attacker's 2 types (x1.25)"
        Me.MoveDiff.AutoSize = True
        Me.MoveDiff.Checked = True
        Me.MoveDiff.Location = New System.Drawing.Point(10, 64)
        Me.MoveDiff.Text = "Different type"
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.SpecialMove, Me.MinusSpecialMove, Me.NoSpecialMove})
        Me.GroupBox2.Location = New System.Drawing.Point(280, 134)
        Me.GroupBox2.Size = New System.Drawing.Size(250, 92)
        Me.GroupBox2.Text = "Special move"
        Me.SpecialMove.AutoSize = True
        Me.SpecialMove.Location = New System.Drawing.Point(10, 20)
        Me.SpecialMove.Text = "Special move bonus (x1.5)"
        Me.MinusSpecialMove.AutoSize = True
        Me.MinusSpecialMove.Location = New System.Drawing.Point(10, 42)
        Me.MinusSpecialMove.Text = "Special move penalty (x0.5)"
        Me.NoSpecialMove.AutoSize = True
        Me.NoSpecialMove.Checked = True
        Me.NoSpecialMove.Location = New System.Drawing.Point(10, 64)
        Me.NoSpecialMove.Text = "No special move"
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.NatureNeutral, Me.NatureBoost, Me.NatureReduction})
        Me.GroupBox3.Location = New System.Drawing.Point(280, 232)
        Me.GroupBox3.Size = New System.Drawing.Size(250, 92)
        Me.GroupBox3.Text = "Defender's nature"
        Me.NatureNeutral.AutoSize = True
        Me.NatureNeutral.Checked = True
        Me.NatureNeutral.Location = New System.Drawing.Point(10, 20)
        Me.NatureNeutral.Text = "Neutral"
        Me.NatureBoost.AutoSize = True
        Me.NatureBoost.Location = New System.Drawing.Point(10, 42)
        Me.NatureBoost.Text = "Raises defense (x0.9)"
        Me.NatureReduction.AutoSize = True
        Me.NatureReduction.Location = New System.Drawing.Point(10, 64)
        Me.NatureReduction.Text = "Lowers defense (x1.1)"
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.OffBoostNo, Me.OffNatureBoost, Me.OffNatureReduction})
        Me.GroupBox4.Location = New System.Drawing.Point(280, 330)
        Me.GroupBox4.Size = New System.Drawing.Size(250, 92)
        Me.GroupBox4.Text = "Attacker's nature"
        Me.OffBoostNo.AutoSize = True
        Me.OffBoostNo.Checked = True
        Me.OffBoostNo.Location = New System.Drawing.Point(10, 20)
        Me.OffBoostNo.Text = "Neutral"
        Me.OffNatureBoost.AutoSize = True
        Me.OffNatureBoost.Location = New System.Drawing.Point(10, 42)
        Me.OffNatureBoost.Text = "Raises attack (x1.1)"
        Me.OffNatureReduction.AutoSize = True
        Me.OffNatureReduction.Location = New System.Drawing.Point(10, 64)
        Me.OffNatureReduction.Text = "Lowers attack (x0.9)"
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(550, 12)
        Me.Label12.Text = "Bonuses"
        Me.CriticalHit.AutoSize = True
        Me.CriticalHit.Location = New System.Drawing.Point(550, 36)
        Me.CriticalHit.Text = "Critical hit (x2)"
        Me.LowHPTraitBonus.AutoSize = True
        Me.LowHPTraitBonus.Location = New System.Drawing.Point(550, 60)
        Me.LowHPTraitBonus.Text = "Low-HP trait (x1.5)"
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(550, 87)
        Me.Label23.Text = "Attacker's ability:"
        Me.AbilityBonus.AutoSize = True
        Me.AbilityBonus.Location = New System.Drawing.Point(670, 84)
        Me.AbilityBonus.Text = "x1.5"
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(550, 111)
        Me.Label24.Text = "Defender's ability:"
        Me.DefAbilityBonus.AutoSize = True
        Me.DefAbilityBonus.Location = New System.Drawing.Point(670, 108)
        Me.DefAbilityBonus.Text = "/1.5"
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(550, 144)
        Me.Label22.Text = "Results"
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(550, 171)
        Me.Label9.Text = "HP drained:"
        Me.HPDrained.AutoSize = True
        Me.HPDrained.Location = New System.Drawing.Point(670, 171)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(550, 195)
        Me.Label15.Text = "HP remaining:"
        Me.HPRemaining.AutoSize = True
        Me.HPRemaining.Location = New System.Drawing.Point(670, 195)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(550, 219)
        Me.Label17.Text = "Total HP:"
        Me.TotHP.AutoSize = True
        Me.TotHP.Location = New System.Drawing.Point(670, 219)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(550, 243)
        Me.Label19.Text = "HP bar:"
        Me.HPBar.AutoSize = True
        Me.HPBar.Location = New System.Drawing.Point(670, 243)
        Me.HPProg.Location = New System.Drawing.Point(550, 268)
        Me.HPProg.Size = New System.Drawing.Size(200, 23)
        Me.HPProg.Value = 100
        Me.Timer1.Enabled = True
        Me.ClientSize = New System.Drawing.Size(780, 430)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label11, Me.Label1, Me.AttackType, Me.Label2, Me.DefenseType, Me.Label3, Me.DefenseType2, Me.Label4, Me.AttackPower, Me.Label5, Me.Attacks, Me.Label6, Me.Defense, Me.Label18, Me.SpDefense, Me.Label7, Me.Level, Me.Label20, Me.RandomNumber, Me.Label8, Me.HoldItemBonus, Me.Label14, Me.TimesMoveHit, Me.Label13, Me.OpponentsHP, Me.Label16, Me.BarUpdateSpeed, Me.Button1, Me.Label21, Me.GroupBox1, Me.GroupBox2, Me.GroupBox3, Me.GroupBox4, Me.Label12, Me.CriticalHit, Me.LowHPTraitBonus, Me.Label23, Me.AbilityBonus, Me.Label24, Me.DefAbilityBonus, Me.Label22, Me.Label9, Me.HPDrained, Me.Label15, Me.HPRemaining, Me.Label17, Me.TotHP, Me.Label19, Me.HPBar, Me.HPProg})
        Me.Text = "Attack Power Calculator"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
