' Computes one attack's damage from the form's inputs and applies it to the opponent's HP. Attack
' matches AttackType.Text against DefenseType.Text and then against DefenseType2.Text in two
' tables with the same entries, giving one type factor per defending slot. It multiplies those
' factors with the ticked modifier boxes, RandomNumber and HoldItemBonus into a single scale, then
' feeds that scale into a level, attack and defense formula that is repeated per hit. The rounded
' damage and the HP left, floored at zero, go to the HP text boxes, the HPProg range and the form
' field oppohp, after which Timer2 is enabled. The form field ready must be True when Attack is
' called, or the call has no effect.
Option Explicit On
Option Infer Off
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Runs one damage calculation from the form's inputs. It writes the result to oppohp,
    ''' HPProg.Maximum, HPRemaining, HPDrained and TotHP, then enables Timer2. Nothing is read or
    ''' changed unless ready is True.
    ''' </summary>
    Sub Attack()
        ' While ready is False this branch is empty, so a call leaves every field and control as
        ' it was.
        If ready = False Then

        Else
            ' Damage is a Single that collects a pure multiplier, not hit points; it only becomes
            ' an HP amount once it is scaled by the formula further down.
            Dim Damage As Single
            ' Each type name is held in a local String so the Case labels below compare the text
            ' boxes against these exact spellings. Any text that matches none of them, including
            ' an empty box, falls through every Select and leaves its multiplier at 1.
            Dim Normal, Fire, Water, Electric, Grass, Ice, Fighting, Poison, Ground, Flying, Psychic, Bug, Rock, Ghost, Dragon, Dark, Steel As String
            Normal = "Normal"
            Fire = "Fire"
            Water = "Water"
            Electric = "Electric"
            Grass = "Grass"
            Ice = "Ice"
            Fighting = "Fighting"
            Poison = "Poison"
            Ground = "Ground"
            Flying = "Flying"
            Psychic = "Psychic"
            Bug = "Bug"
            Rock = "Rock"
            Ghost = "Ghost"
            Dragon = "Dragon"
            Dark = "Dark"
            Steel = "Steel"
            Damage = 1
            ' The trailing As String applies to every name in the list, so MoveType, TypeDef and
            ' TypeDef2 are all Strings.
            Dim MoveType, TypeDef, TypeDef2 As String
            Dim Type1, Type2 As Single
            ' Type1 and Type2 start at the neutral value 1, and each is multiplied at most once. A
            ' Select Case runs only its first matching Case, so one attacking type and one
            ' defending type pick exactly one factor of 2, 0.5 or 0, or none at all.
            Type1 = 1
            Type2 = 1
            ' The attacking type text chooses which row of the table is consulted; only the
            ' seventeen spellings declared above select a row.
            MoveType = AttackType.Text
            ' The outer Select picks the attacking row and each inner Select picks the defending
            ' column. Only the non-neutral pairs are written out, so any pair that is not listed
            ' keeps the factor 1.
            Select Case MoveType
                Case Normal
                    ' DefenseType.Text is read inside each row's own Case, so it is only consulted
                    ' when the attacking type was recognised. Otherwise TypeDef is never assigned
                    ' and Type1 stays 1.
                    TypeDef = DefenseType.Text
                    Select Case TypeDef
                        Case Rock
                            Type1 = Type1 * 0.5
                        Case Ghost
                            ' A factor of 0 makes the final product zero whatever the other
                            ' defending type is. The zero pairs in this table are Normal or
                            ' Fighting against Ghost, Electric against Ground, Poison against
                            ' Steel, Ground against Flying, Psychic against Dark, and Ghost
                            ' against Normal.
                            Type1 = Type1 * 0
                        Case Steel
                            Type1 = Type1 * 0.5
                    End Select
                Case Fire
                    TypeDef = DefenseType.Text
                    Select Case TypeDef
                        Case Fire
                            Type1 = Type1 * 0.5
                        Case Water
                            Type1 = Type1 * 0.5
                        Case Grass
                            ' Worked example: Fire against a Grass first type and a Steel second
                            ' type gives Type1 = 2 from this Case and Type2 = 2 from the matching
                            ' Case in the second table, so the type product is 4.
                            Type1 = Type1 * 2
                        Case Ice
                            Type1 = Type1 * 2
                        Case Bug
                            Type1 = Type1 * 2
                        Case Rock
                            Type1 = Type1 * 0.5
                        Case Dragon
                            Type1 = Type1 * 0.5
                        Case Steel
                            Type1 = Type1 * 2
                    End Select
                Case Water
                    TypeDef = DefenseType.Text
                    Select Case TypeDef
                        Case Fire
                            Type1 = Type1 * 2
                        Case Water
                            Type1 = Type1 * 0.5
                        Case Grass
                            Type1 = Type1 * 0.5
                        Case Ground
                            Type1 = Type1 * 2
                        Case Rock
                            Type1 = Type1 * 2
                        Case Dragon
                            Type1 = Type1 * 0.5
                    End Select
                Case Electric
                    TypeDef = DefenseType.Text
                    Select Case TypeDef
                        Case Water
                            Type1 = Type1 * 2
                        Case Electric
                            Type1 = Type1 * 0.5
                        Case Grass
                            Type1 = Type1 * 0.5
                        Case Ground
                            ' Electric against Ground gives 0 here. A Ground and Water defender
                            ' therefore takes no Electric damage, because 0 × 2 = 0.
                            Type1 = Type1 * 0
                        Case Flying
                            Type1 = Type1 * 2
                        Case Dragon
                            Type1 = Type1 * 0.5
                    End Select
                Case Grass
                    TypeDef = DefenseType.Text
                    Select Case TypeDef
                        Case Fire
                            Type1 = Type1 * 0.5
                        Case Water
                            Type1 = Type1 * 2
                        Case Grass
                            Type1 = Type1 * 0.5
                        Case Poison
                            Type1 = Type1 * 0.5
                        Case Ground
                            Type1 = Type1 * 2
                        Case Flying
                            Type1 = Type1 * 0.5
                        Case Bug
                            Type1 = Type1 * 0.5
                        Case Rock
                            Type1 = Type1 * 2
                        Case Dragon
                            Type1 = Type1 * 0.5
                        Case Steel
                            Type1 = Type1 * 0.5
                    End Select
                Case Ice
                    TypeDef = DefenseType.Text
                    Select Case TypeDef
                        Case Fire
                            Type1 = Type1 * 0.5
                        Case Water
                            Type1 = Type1 * 0.5
                        Case Grass
                            Type1 = Type1 * 2
                        Case Ice
                            Type1 = Type1 * 0.5
                        Case Ground
                            Type1 = Type1 * 2
                        Case Flying
                            Type1 = Type1 * 2
                        Case Dragon
                            ' Ice against a Dragon and Flying defender reaches 2 × 2 = 4 through
                            ' this Case and its twin in the second table.
                            Type1 = Type1 * 2
                        Case Steel
                            Type1 = Type1 * 0.5
                    End Select
                Case Fighting
                    TypeDef = DefenseType.Text
                    Select Case TypeDef
                        Case Normal
                            Type1 = Type1 * 2
                        Case Ice
                            Type1 = Type1 * 2
                        Case Poison
                            Type1 = Type1 * 0.5
                        Case Flying
                            Type1 = Type1 * 0.5
                        Case Psychic
                            Type1 = Type1 * 0.5
                        Case Bug
                            Type1 = Type1 * 0.5
                        Case Rock
                            Type1 = Type1 * 2
                        Case Ghost
                            Type1 = Type1 * 0
                        Case Dark
                            Type1 = Type1 * 2
                        Case Steel
                            Type1 = Type1 * 2
                    End Select
                Case Poison
                    TypeDef = DefenseType.Text
                    Select Case TypeDef
                        Case Grass
                            Type1 = Type1 * 2
                        Case Poison
                            Type1 = Type1 * 0.5
                        Case Ground
                            Type1 = Type1 * 0.5
                        Case Rock
                            Type1 = Type1 * 0.5
                        Case Ghost
                            Type1 = Type1 * 0.5
                        Case Steel
                            Type1 = Type1 * 0
                    End Select
                Case Ground
                    TypeDef = DefenseType.Text
                    Select Case TypeDef
                        Case Fire
                            Type1 = Type1 * 2
                        Case Electric
                            Type1 = Type1 * 2
                        Case Grass
                            Type1 = Type1 * 0.5
                        Case Poison
                            Type1 = Type1 * 2
                        Case Flying
                            Type1 = Type1 * 0
                        Case Bug
                            Type1 = Type1 * 0.5
                        Case Rock
                            Type1 = Type1 * 2
                        Case Steel
                            Type1 = Type1 * 2
                    End Select
                Case Flying
                    TypeDef = DefenseType.Text
                    Select Case TypeDef
                        Case Electric
                            Type1 = Type1 * 0.5
                        Case Grass
                            Type1 = Type1 * 2
                        Case Fighting
                            Type1 = Type1 * 2
                        Case Bug
                            Type1 = Type1 * 2
                        Case Rock
                            Type1 = Type1 * 0.5
                        Case Steel
                            Type1 = Type1 * 0.5
                    End Select
                Case Psychic
                    TypeDef = DefenseType.Text
                    Select Case TypeDef
                        Case Fighting
                            Type1 = Type1 * 2
                        Case Poison
                            Type1 = Type1 * 2
                        Case Psychic
                            Type1 = Type1 * 0.5
                        Case Dark
                            Type1 = Type1 * 0
                        Case Steel
                            Type1 = Type1 * 0.5
                    End Select
                Case Bug
                    TypeDef = DefenseType.Text
                    Select Case TypeDef
                        Case Fire
                            Type1 = Type1 * 0.5
                        Case Grass
                            Type1 = Type1 * 2
                        Case Fighting
                            Type1 = Type1 * 0.5
                        Case Poison
                            Type1 = Type1 * 0.5
                        Case Flying
                            Type1 = Type1 * 0.5
                        Case Psychic
                            Type1 = Type1 * 2
                        Case Ghost
                            Type1 = Type1 * 0.5
                        Case Dark
                            Type1 = Type1 * 2
                        Case Steel
                            Type1 = Type1 * 0.5
                    End Select
                Case Rock
                    TypeDef = DefenseType.Text
                    Select Case TypeDef
                        Case Fire
                            Type1 = Type1 * 2
                        Case Ice
                            Type1 = Type1 * 2
                        Case Fighting
                            Type1 = Type1 * 0.5
                        Case Ground
                            Type1 = Type1 * 0.5
                        Case Flying
                            Type1 = Type1 * 2
                        Case Bug
                            Type1 = Type1 * 2
                        Case Steel
                            Type1 = Type1 * 0.5
                    End Select
                Case Ghost
                    TypeDef = DefenseType.Text
                    Select Case TypeDef
                        Case Normal
                            Type1 = Type1 * 0
                        Case Psychic
                            Type1 = Type1 * 2
                        Case Ghost
                            Type1 = Type1 * 2
                        Case Dark
                            Type1 = Type1 * 0.5
                        Case Steel
                            Type1 = Type1 * 0.5
                    End Select
                Case Dragon
                    TypeDef = DefenseType.Text
                    Select Case TypeDef
                        Case Dragon
                            ' The Dragon row has only two entries, so Dragon against any other
                            ' recognised type keeps the neutral factor 1.
                            Type1 = Type1 * 2
                        Case Steel
                            Type1 = Type1 * 0.5
                    End Select
                Case Dark
                    TypeDef = DefenseType.Text
                    Select Case TypeDef
                        Case Fighting
                            Type1 = Type1 * 0.5
                        Case Psychic
                            Type1 = Type1 * 2
                        Case Ghost
                            Type1 = Type1 * 2
                        Case Dark
                            Type1 = Type1 * 0.5
                        Case Steel
                            Type1 = Type1 * 0.5
                    End Select
                Case Steel
                    TypeDef = DefenseType.Text
                    Select Case TypeDef
                        Case Fire
                            Type1 = Type1 * 0.5
                        Case Water
                            Type1 = Type1 * 0.5
                        Case Electric
                            Type1 = Type1 * 0.5
                        Case Ice
                            Type1 = Type1 * 2
                        Case Rock
                            Type1 = Type1 * 2
                        Case Steel
                            Type1 = Type1 * 0.5
                    End Select
            End Select
            ' The second pass re-reads AttackType.Text and repeats the same table against
            ' DefenseType2.Text, writing only Type2. Because both tables hold the same entries,
            ' swapping the two defending types gives the same product; for example, Water against
            ' Fire gives 2 in either slot.
            MoveType = AttackType.Text
            Select Case MoveType
                Case Normal
                    ' If DefenseType2 is empty or holds an unrecognised name, no Case matches and
                    ' Type2 stays 1. A single-typed defender is therefore modelled by leaving the
                    ' second box blank.
                    TypeDef2 = DefenseType2.Text
                    Select Case TypeDef2
                        Case Rock
                            Type2 = Type2 * 0.5
                        Case Ghost
                            ' As in the first table, a 0 here zeroes the hit even when the first
                            ' defending type resists or is weak to the move. For example, Normal
                            ' against Rock and Ghost gives 0.5 × 0 = 0.
                            Type2 = Type2 * 0
                        Case Steel
                            Type2 = Type2 * 0.5
                    End Select
                Case Fire
                    TypeDef2 = DefenseType2.Text
                    Select Case TypeDef2
                        Case Fire
                            Type2 = Type2 * 0.5
                        Case Water
                            Type2 = Type2 * 0.5
                        Case Grass
                            Type2 = Type2 * 2
                        Case Ice
                            Type2 = Type2 * 2
                        Case Bug
                            Type2 = Type2 * 2
                        Case Rock
                            Type2 = Type2 * 0.5
                        Case Dragon
                            Type2 = Type2 * 0.5
                        Case Steel
                            Type2 = Type2 * 2
                    End Select
                Case Water
                    TypeDef2 = DefenseType2.Text
                    Select Case TypeDef2
                        Case Fire
                            Type2 = Type2 * 2
                        Case Water
                            Type2 = Type2 * 0.5
                        Case Grass
                            Type2 = Type2 * 0.5
                        Case Ground
                            Type2 = Type2 * 2
                        Case Rock
                            Type2 = Type2 * 2
                        Case Dragon
                            Type2 = Type2 * 0.5
                    End Select
                Case Electric
                    TypeDef2 = DefenseType2.Text
                    Select Case TypeDef2
                        Case Water
                            Type2 = Type2 * 2
                        Case Electric
                            Type2 = Type2 * 0.5
                        Case Grass
                            Type2 = Type2 * 0.5
                        Case Ground
                            Type2 = Type2 * 0
                        Case Flying
                            Type2 = Type2 * 2
                        Case Dragon
                            Type2 = Type2 * 0.5
                    End Select
                Case Grass
                    TypeDef2 = DefenseType2.Text
                    Select Case TypeDef2
                        Case Fire
                            Type2 = Type2 * 0.5
                        Case Water
                            Type2 = Type2 * 2
                        Case Grass
                            Type2 = Type2 * 0.5
                        Case Poison
                            Type2 = Type2 * 0.5
                        Case Ground
                            Type2 = Type2 * 2
                        Case Flying
                            Type2 = Type2 * 0.5
                        Case Bug
                            Type2 = Type2 * 0.5
                        Case Rock
                            Type2 = Type2 * 2
                        Case Dragon
                            Type2 = Type2 * 0.5
                        Case Steel
                            Type2 = Type2 * 0.5
                    End Select
                Case Ice
                    TypeDef2 = DefenseType2.Text
                    Select Case TypeDef2
                        Case Fire
                            Type2 = Type2 * 0.5
                        Case Water
                            Type2 = Type2 * 0.5
                        Case Grass
                            Type2 = Type2 * 2
                        Case Ice
                            Type2 = Type2 * 0.5
                        Case Ground
                            Type2 = Type2 * 2
                        Case Flying
                            Type2 = Type2 * 2
                        Case Dragon
                            Type2 = Type2 * 2
                        Case Steel
                            Type2 = Type2 * 0.5
                    End Select
                Case Fighting
                    TypeDef2 = DefenseType2.Text
                    Select Case TypeDef2
                        Case Normal
                            Type2 = Type2 * 2
                        Case Ice
                            Type2 = Type2 * 2
                        Case Poison
                            Type2 = Type2 * 0.5
                        Case Flying
                            Type2 = Type2 * 0.5
                        Case Psychic
                            Type2 = Type2 * 0.5
                        Case Bug
                            Type2 = Type2 * 0.5
                        Case Rock
                            Type2 = Type2 * 2
                        Case Ghost
                            Type2 = Type2 * 0
                        Case Dark
                            Type2 = Type2 * 2
                        Case Steel
                            Type2 = Type2 * 2
                    End Select
                Case Poison
                    TypeDef2 = DefenseType2.Text
                    Select Case TypeDef2
                        Case Grass
                            Type2 = Type2 * 2
                        Case Poison
                            Type2 = Type2 * 0.5
                        Case Ground
                            Type2 = Type2 * 0.5
                        Case Rock
                            Type2 = Type2 * 0.5
                        Case Ghost
                            Type2 = Type2 * 0.5
                        Case Steel
                            Type2 = Type2 * 0
                    End Select
                Case Ground
                    TypeDef2 = DefenseType2.Text
                    Select Case TypeDef2
                        Case Fire
                            Type2 = Type2 * 2
                        Case Electric
                            Type2 = Type2 * 2
                        Case Grass
                            Type2 = Type2 * 0.5
                        Case Poison
                            Type2 = Type2 * 2
                        Case Flying
                            Type2 = Type2 * 0
                        Case Bug
                            Type2 = Type2 * 0.5
                        Case Rock
                            Type2 = Type2 * 2
                        Case Steel
                            Type2 = Type2 * 2
                    End Select
                Case Flying
                    TypeDef2 = DefenseType2.Text
                    Select Case TypeDef2
                        Case Electric
                            Type2 = Type2 * 0.5
                        Case Grass
                            Type2 = Type2 * 2
                        Case Fighting
                            Type2 = Type2 * 2
                        Case Bug
                            Type2 = Type2 * 2
                        Case Rock
                            Type2 = Type2 * 0.5
                        Case Steel
                            Type2 = Type2 * 0.5
                    End Select
                Case Psychic
                    TypeDef2 = DefenseType2.Text
                    Select Case TypeDef2
                        Case Fighting
                            Type2 = Type2 * 2
                        Case Poison
                            Type2 = Type2 * 2
                        Case Psychic
                            Type2 = Type2 * 0.5
                        Case Dark
                            Type2 = Type2 * 0
                        Case Steel
                            Type2 = Type2 * 0.5
                    End Select
                Case Bug
                    TypeDef2 = DefenseType2.Text
                    Select Case TypeDef2
                        Case Fire
                            Type2 = Type2 * 0.5
                        Case Grass
                            Type2 = Type2 * 2
                        Case Fighting
                            Type2 = Type2 * 0.5
                        Case Poison
                            Type2 = Type2 * 0.5
                        Case Flying
                            Type2 = Type2 * 0.5
                        Case Psychic
                            Type2 = Type2 * 2
                        Case Ghost
                            Type2 = Type2 * 0.5
                        Case Dark
                            Type2 = Type2 * 2
                        Case Steel
                            Type2 = Type2 * 0.5
                    End Select
                Case Rock
                    TypeDef2 = DefenseType2.Text
                    Select Case TypeDef2
                        Case Fire
                            Type2 = Type2 * 2
                        Case Ice
                            Type2 = Type2 * 2
                        Case Fighting
                            Type2 = Type2 * 0.5
                        Case Ground
                            Type2 = Type2 * 0.5
                        Case Flying
                            Type2 = Type2 * 2
                        Case Bug
                            Type2 = Type2 * 2
                        Case Steel
                            Type2 = Type2 * 0.5
                    End Select
                Case Ghost
                    TypeDef2 = DefenseType2.Text
                    Select Case TypeDef2
                        Case Normal
                            Type2 = Type2 * 0
                        Case Psychic
                            Type2 = Type2 * 2
                        Case Ghost
                            Type2 = Type2 * 2
                        Case Dark
                            Type2 = Type2 * 0.5
                        Case Steel
                            Type2 = Type2 * 0.5
                    End Select
                Case Dragon
                    TypeDef2 = DefenseType2.Text
                    Select Case TypeDef2
                        Case Dragon
                            Type2 = Type2 * 2
                        Case Steel
                            Type2 = Type2 * 0.5
                    End Select
                Case Dark
                    TypeDef2 = DefenseType2.Text
                    Select Case TypeDef2
                        Case Fighting
                            Type2 = Type2 * 0.5
                        Case Psychic
                            Type2 = Type2 * 2
                        Case Ghost
                            Type2 = Type2 * 2
                        Case Dark
                            Type2 = Type2 * 0.5
                        Case Steel
                            Type2 = Type2 * 0.5
                    End Select
                Case Steel
                    TypeDef2 = DefenseType2.Text
                    Select Case TypeDef2
                        Case Fire
                            Type2 = Type2 * 0.5
                        Case Water
                            Type2 = Type2 * 0.5
                        Case Electric
                            Type2 = Type2 * 0.5
                        Case Ice
                            Type2 = Type2 * 2
                        Case Rock
                            Type2 = Type2 * 2
                        Case Steel
                            Type2 = Type2 * 0.5
                    End Select
            End Select
            Dim MoveAttack As Single
            ' MoveAttack keeps the unrounded hit in HP. HPTotal and HPLeft are Integers, so every
            ' Single or Double stored into them is rounded to a whole number.
            Dim HPTotal, HPLeft As Integer
            ' Damage is set to 1 here so the checkbox modifiers start from a neutral base. Each
            ' ticked box multiplies it once; because multiplication commutes, the order only
            ' affects Single rounding.
            Damage = 1
            ' Example: with only CriticalHit and MoveSame ticked, Damage is 1 × 2 × 1.5 = 3.
            If CriticalHit.Checked = True Then Damage = Damage * 2
            If MoveSame.Checked = True Then Damage = Damage * 1.5
            If Move1of2.Checked = True Then Damage = Damage * 1.25
            If LowHPTraitBonus.Checked = True Then Damage = Damage * 1.5
            ' Each nature box is applied independently. Ticking both NatureBoost and
            ' NatureReduction multiplies by 0.9 and then 1.1, giving 0.99 rather than exactly 1.
            If NatureBoost.Checked = True Then Damage = Damage * 0.9
            If NatureReduction.Checked = True Then Damage = Damage * 1.1
            If OffNatureBoost.Checked = True Then Damage = Damage * 1.1
            If OffNatureReduction.Checked = True Then Damage = Damage * 0.9
            ' SpecialMove and MinusSpecialMove are also independent of each other; with both
            ' ticked the factor is 1.5 × 0.5 = 0.75.
            If SpecialMove.Checked = True Then Damage = Damage * 1.5
            If MinusSpecialMove.Checked = True Then Damage = Damage * 0.5
            If AbilityBonus.Checked = True Then Damage = Damage * 1.5
            ' DefAbilityBonus divides instead of multiplying, so when AbilityBonus is also ticked
            ' the two cancel: 1.5 / 1.5 = 1.
            If DefAbilityBonus.Checked = True Then Damage = Damage / 1.5
            ' Val reads the leading number of the text and returns 0 when there is none. An empty
            ' or non-numeric RandomNumber box therefore makes Damage, and the whole hit, 0 without
            ' raising an error.
            Damage = Damage * Val(RandomNumber.Text)
            ' Unlike the other inputs, this text is not passed through Val but converted
            ' implicitly. An empty or non-numeric HoldItemBonus box therefore throws an
            ' InvalidCastException here instead of yielding 0.
            Damage = Damage * HoldItemBonus.Text
            ' Both type factors enter as a single product, which can only be 0, 0.25, 0.5, 1, 2 or
            ' 4.
            Damage = Damage * (Type1 * Type2)
            ' The hit is Damage / 50 × (AttackPower × Attacks / (50 × Defense) × (Level / 5 + 1) +
            ' 1). With Damage 100 (say RandomNumber 100, all else neutral), AttackPower 80,
            ' Attacks 100, Defense 100 and Level 50: 80 × 100 / 5000 = 1.6, 50 / 5 + 1 = 11, 1.6 ×
            ' 11 + 1 = 18.6, and 100 / 50 × 18.6 = 37.2. If Val reads Defense as 0, the
            ' floating-point division yields infinity rather than an error here.
            MoveAttack = (Damage / 50) * (((Val(AttackPower.Text) * Val(Attacks.Text) / (50 * Val(Defense.Text))) * ((Val(Level.Text) / 5) + 1)) + 1)
            ' TimesMoveHit scales the single-hit amount linearly; continuing the example, 2 hits
            ' give 74.4. A blank hit count reads as 0, so no damage is dealt.
            MoveAttack = MoveAttack * Val(TimesMoveHit.Text)
            ' Storing into an Integer rounds to the nearest whole number, with exact halves going
            ' to the even neighbour. The tiny Double offset pushes an exact half upward, so 2.5
            ' becomes 3 instead of 2, while 74.4 still becomes 74. An infinite MoveAttack cannot
            ' fit an Integer, and this conversion throws an OverflowException.
            HPTotal = MoveAttack + 0.00000001
            ' The opponent's HP is read once and drives both the bar's range and the subtraction.
            ' A fractional entry such as 60.6 is rounded to 61 when stored in the Integer.
            HPLeft = Val(OpponentsHP.Text)
            ' The maximum is taken from the HP before the hit is subtracted, so HPProg's range
            ' reflects the starting HP.
            HPProg.Maximum = HPLeft
            ' The subtraction uses the unrounded MoveAttack, not HPTotal, and the Single result is
            ' rounded on storing. For example, 60 − 74.4 = −14.4 is stored as −14 and then clamped
            ' below.
            HPLeft = HPLeft - MoveAttack
            ' Clamping at zero keeps an overkill hit from showing negative HP. In the example the
            ' remainder becomes 0, while HPDrained still reports the full 74.
            If HPLeft < 0 Then
                HPLeft = 0
            End If
            ' oppohp is a form-level field, so the clamped remainder outlives this call and is
            ' available to the form's other members after Attack returns.
            oppohp = HPLeft
            ' The Integer remainder is converted to text implicitly when it is assigned to the
            ' box.
            HPRemaining.Text = HPLeft
            ' HPDrained shows the whole rounded damage, which can exceed the HP the opponent
            ' actually had.
            HPDrained.Text = HPTotal
            ' Timer2 is switched on only after a completed calculation; a call made while ready is
            ' False never enables it.
            Timer2.Enabled = True
            ' TotHP echoes the raw OpponentsHP text rather than the rounded starting value, so an
            ' entry of 60.6 appears unchanged here while HPProg.Maximum holds 61.
            TotHP.Text = OpponentsHP.Text
        End If
    End Sub

End Class
