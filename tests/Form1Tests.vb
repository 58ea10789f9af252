''' <summary>
''' Each test opens Form1 as the program shows it: Load runs, then Timer1's tick gives the first
''' result. Inputs are set as a user sets them, and Calculate (Button1) applies typed text.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly f As New Pokémon_Attack_Power_2.Form1()

    Public Sub New()
        f.Show()
        ' Waits for Timer1 to switch itself off, so every test starts from the first result. Pump
        ' gives up after five seconds without failing, and the asserts then catch a result that
        ' never came.
        Pump(Function() Not f.Timer1.Enabled)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Close()
    End Sub

    Private Shared Sub Pump(ByVal done As Func(Of Boolean))
        ' The deadline keeps a timer that never stops from hanging the whole test run.
        Dim limit As Date = Date.Now.AddSeconds(5)
        While Not done() AndAlso Date.Now < limit
            Application.DoEvents()
        End While
    End Sub

    ' Power 80, Attack 100, Defense 100, level 50, roll 100, item 1, one hit, 100 HP: 37.2 damage.
    Private Sub Calculate(ByVal attackType As String, ByVal defenseType As String, ByVal defenseType2 As String)
        f.AttackType.Text = attackType
        f.DefenseType.Text = defenseType
        ' An empty second type leaves the defender with a single type.
        f.DefenseType2.Text = defenseType2
        f.AttackPower.Text = "80"
        f.Attacks.Text = "100"
        f.Defense.Text = "100"
        f.Level.Text = "50"
        f.RandomNumber.Text = "100"
        f.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub StartShowsTheResultOfTheLoadDefaults()
        Assert.Equal("2", f.HPDrained.Text)
        Assert.Equal("98", f.HPRemaining.Text)
        Assert.Equal(f.OpponentsHP.Text, f.TotHP.Text)
    End Sub

    <Fact>
    Public Sub CalculatesDamageAndHPLeft()
        Calculate("Normal", "Normal", "")
        ' The 37.2 damage shows as "37", and 100 minus 37 leaves 63.
        Assert.Equal("37", f.HPDrained.Text)
        Assert.Equal("63", f.HPRemaining.Text)
    End Sub

    <Fact>
    Public Sub TypeChartWithOneAndTwoDefenderTypes()
        Calculate("Water", "Fire", "")
        ' Water on Fire doubles 37.2 to 74.4, shown as "74".
        Assert.Equal("74", f.HPDrained.Text)
        Calculate("Fire", "Grass", "Steel")
        ' Grass and Steel each double Fire, so 37.2 times 4 is 148.8, shown as "149" (rounded, not
        ' cut).
        Assert.Equal("149", f.HPDrained.Text)
        Calculate("Electric", "Water", "Ground")
        ' Ground's zero factor wins over Water's, so no HP is lost.
        Assert.Equal("0", f.HPDrained.Text)
        Assert.Equal("100", f.HPRemaining.Text)
    End Sub

    <Fact>
    Public Sub BonusesAndHitCountMultiply()
        f.CriticalHit.Checked = True
        f.MoveSame.Checked = True
        Calculate("Normal", "Normal", "")
        ' Critical hit and same-type bonus together multiply 37.2 by 3, giving 111.6, shown as
        ' "112".
        Assert.Equal("112", f.HPDrained.Text)
        f.CriticalHit.Checked = False
        f.MoveSame.Checked = False
        f.AbilityBonus.Checked = True
        f.DefAbilityBonus.Checked = True
        f.TimesMoveHit.Text = "3"
        Calculate("Normal", "Normal", "")
        ' The two ability boxes and three hits also multiply to 3.
        Assert.Equal("112", f.HPDrained.Text)
    End Sub

    <Fact>
    Public Sub OverkillLeavesZeroHP()
        Calculate("Fighting", "Normal", "")
        f.AttackPower.Text = "250"
        f.Button1.PerformClick()
        ' Damage is not capped at the target's HP, but HP left stops at zero.
        Assert.True(CInt(f.HPDrained.Text) > 100)
        Assert.Equal("0", f.HPRemaining.Text)
    End Sub

    <Fact>
    Public Sub EmptyRollGivesNoDamage()
        Calculate("Normal", "Normal", "")
        ' An empty roll counts as zero and gives no damage.
        f.RandomNumber.Text = ""
        f.Button1.PerformClick()
        Assert.Equal("0", f.HPDrained.Text)
        Assert.Equal("100", f.HPRemaining.Text)
    End Sub

    <Fact>
    Public Sub CalculateAppliesATypedValue()
        f.AttackPower.Text = "12"
        f.Button1.PerformClick()
        ' Only AttackPower changes from the Load defaults, which alone gave "2".
        Assert.Equal("3", f.HPDrained.Text)
    End Sub

    <Fact>
    Public Sub HPBarFollowsTheHPLeftDownAndUp()
        f.BarUpdateSpeed.SelectedIndex = 0
        Calculate("Normal", "Normal", "")
        ' Timer2 moves the bar and turns itself off when it reaches the HP left.
        Pump(Function() Not f.Timer2.Enabled)
        Assert.Equal(63, f.HPProg.Value)
        Assert.Equal("63", f.HPBar.Text)
        f.RandomNumber.Text = ""
        ' The bar also climbs back up when HP rises.
        f.Button1.PerformClick()
        Pump(Function() Not f.Timer2.Enabled)
        Assert.Equal(100, f.HPProg.Value)
        Assert.Equal("100", f.HPBar.Text)
    End Sub

    <Fact>
    Public Sub BarSpeedSetsTheTimerInterval()
        f.BarUpdateSpeed.SelectedIndex = 2
        ' Index 2 of BarUpdateSpeed sets a 50 ms tick.
        Assert.Equal(50, f.Timer2.Interval)
    End Sub
End Class
