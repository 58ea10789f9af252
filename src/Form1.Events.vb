' Sends every change to the form's inputs to Attack, so the result is worked out again whenever
' any setting changes. The inputs are the combo-box selections, the check boxes and Button1.
' Timer1 sets the shared ready flag and then calls Attack. Timer2 moves HPProg toward the shared
' oppohp value one step per tick, at a pace taken from BarUpdateSpeed. Only these timers touch
' ready, HPProg and HPBar here.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each assignment raises SelectedIndexChanged and so calls Attack, up to thirteen times
        ' during load. Attack does nothing yet: ready stays False until Timer1's first tick.
        AttackType.SelectedIndex = 0
        DefenseType.SelectedIndex = 0
        DefenseType2.SelectedIndex = 0
        AttackPower.SelectedIndex = 0
        Attacks.SelectedIndex = 0
        Defense.SelectedIndex = 0
        SpDefense.SelectedIndex = 0
        ' HoldItemBonus, TimesMoveHit and BarUpdateSpeed start on their second item rather than
        ' their first.
        HoldItemBonus.SelectedIndex = 1
        OpponentsHP.SelectedIndex = 0
        TimesMoveHit.SelectedIndex = 1
        ' This raises BarUpdateSpeed_SelectedIndexChanged, so Timer2.Interval is set from this
        ' item before any bar animation runs.
        BarUpdateSpeed.SelectedIndex = 1
        RandomNumber.SelectedIndex = 0
        Level.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Button1 shares this handler, so clicking it works out the result again without changing any
    ''' input.
    ''' </summary>
    Private Sub AttackType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttackType.SelectedIndexChanged, Level.SelectedIndexChanged, Button1.Click
        Attack()
    End Sub

    Private Sub DefenseType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefenseType.SelectedIndexChanged
        Attack()
    End Sub

    Private Sub DefenseType2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefenseType2.SelectedIndexChanged
        Attack()
    End Sub

    Private Sub AttackPower_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttackPower.SelectedIndexChanged, Attacks.SelectedIndexChanged
        Attack()
    End Sub

    Private Sub HoldItemBonus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HoldItemBonus.SelectedIndexChanged, TimesMoveHit.SelectedIndexChanged, RandomNumber.SelectedIndexChanged
        Attack()
    End Sub

    Private Sub Defense_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Defense.SelectedIndexChanged, SpDefense.SelectedIndexChanged
        Attack()
    End Sub

    ''' <summary>
    ''' CheckedChanged is raised both when a box becomes checked and when it becomes cleared, so
    ''' each toggle calls Attack.
    ''' </summary>
    Private Sub CriticalHit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CriticalHit.CheckedChanged, LowHPTraitBonus.CheckedChanged, AbilityBonus.CheckedChanged, DefAbilityBonus.CheckedChanged
        Attack()
    End Sub

    Private Sub MoveSame_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveSame.CheckedChanged
        Attack()
    End Sub

    Private Sub Move1of2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Move1of2.CheckedChanged
        Attack()
    End Sub

    Private Sub MoveDiff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveDiff.CheckedChanged
        Attack()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer before calling Attack gives one tick per enabling, so Attack runs
        ' with ready True once each time Timer1 is started.
        ready = True
        Timer1.Enabled = False
        Attack()
    End Sub

    ''' <summary>
    ''' This handler and the next two each cover one of the boost, reduction and neutral choices,
    ''' and all of them only call Attack.
    ''' </summary>
    Private Sub SpecialMove_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpecialMove.CheckedChanged, NatureBoost.CheckedChanged, OffNatureBoost.CheckedChanged
        Attack()
    End Sub

    Private Sub MinusSpecialMove_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinusSpecialMove.CheckedChanged, NatureReduction.CheckedChanged, OffNatureReduction.CheckedChanged
        Attack()
    End Sub

    Private Sub NoSpecialMove_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoSpecialMove.CheckedChanged, NatureNeutral.CheckedChanged, OffBoostNo.CheckedChanged
        Attack()
    End Sub

    Private Sub OpponentsHP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpponentsHP.SelectedIndexChanged
        Attack()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' One HP a tick toward oppohp, down after a hit and up when a new result leaves more HP.
        If HPProg.Value > oppohp Then
            HPProg.Value = HPProg.Value - 1
        ElseIf HPProg.Value < oppohp Then
            HPProg.Value = HPProg.Value + 1
        End If
        ' HPBar shows the current step, not the final value, so the text counts down or up along
        ' with the bar.
        HPBar.Text = HPProg.Value
        ' oppohp has to lie within HPProg's Minimum and Maximum, because a step past either bound
        ' is rejected by the ProgressBar.
        If HPProg.Value = oppohp Then Timer2.Enabled = False
    End Sub

    Private Sub BarUpdateSpeed_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarUpdateSpeed.SelectedIndexChanged
        ' The chosen item is the bar's milliseconds per HP step.
        Timer2.Interval = Val(BarUpdateSpeed.Text)
    End Sub

End Class
