' Keeps the form's input values and their canonical copies in step: editing a value or changing
' its unit updates the matching hidden СИ_ field (Pa, Stokes, Pa·s, kg/h, kelvin), and changing a
' unit re-displays the СИ_ value in the new unit. Most input handlers first call
' Сбросить_поля_результатов, so earlier sizing results are cleared. The form-level gotov flag
' gates most of this work, and the pressure-handling code lowers it briefly while it writes a
' field itself. Each unit pair is a pair of Select Case functions keyed on the exact unit text,
' and an unlisted unit makes them return Nothing.
Partial Public Class Form_KV

    ''' <summary>
    ''' Evaluates a sixth-degree polynomial in температура_с and scales the sum by 0.01; at 0 only
    ''' the constant term remains, so the result is 7474.73186871459 * 0.01 ≈ 74.747. The parameter
    ''' is untyped, so the arithmetic is late-bound on Object.
    ''' </summary>
    Function кинематическая_вязкость_мазута_40(ByVal температура_с)
        Return (((1.18666153414563 * (10 ^ -08) * (температура_с ^ 6) - (6.14393741131628 * (10 ^ -06) * (температура_с ^ 5)) + (0.00134607264800969 * (температура_с ^ 4)) - (0.160953522862405 * (температура_с ^ 3)) + (11.1852483576218 * (температура_с ^ 2)) - (433.814237024027 * температура_с)) + 7474.73186871459) * 0.01)
    End Function

    ''' <summary>
    ''' Zeroes both Kv result boxes and disables D1, D2 and d_usl, so a result computed from earlier
    ''' inputs can't remain on screen after any input changes.
    ''' </summary>
    Private Sub Сбросить_поля_результатов()
        rez_Kv_rasch.Text = "0"
        rez_Kv_prin.Text = "0"
        D1.Enabled = False
        D2.Enabled = False
        d_usl.Enabled = False
    End Sub

    ''' <summary>
    ''' Bound to both TextChanged and SelectedIndexChanged, so one selection can run it twice; each
    ''' run only re-renders from the stored value. СИ_Давление_на_входе holds absolute pressure, so
    ''' for gauge display the atmospheric value is subtracted first: 300000 Pa absolute, 101325
    ''' atmospheric, unit кПа gives 198.675.
    ''' </summary>
    Private Sub P1_ediz_TextChanged(sender As Object, e As System.EventArgs) Handles P1_ediz.TextChanged, P1_ediz.SelectedIndexChanged

        Me.mnemo_P1_ed.Text = P1_ediz.Text

        If Me.P1_tip_davlen.Text = "Давление на входе абсолютное" Then
            Me.P1.Text = преобразовать_давление_из_Па(Me.СИ_Давление_на_входе.Text, P1_ediz.Text)
        Else
            Me.P1.Text = преобразовать_давление_из_Па((CDbl(Me.СИ_Давление_на_входе.Text) - CDbl(Me.СИ_Давление_атмосферное.Text)), P1_ediz.Text)
        End If

    End Sub

    Private Sub t_ediz_SelectedIndexChanged(sender As Object, e As EventArgs) Handles t_ediz.SelectedIndexChanged
    End Sub

    Private Sub Плотность_рабочая1_ediz_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Плотность_рабочая1_ediz.SelectedIndexChanged
    End Sub

    Private Sub kin_v_ediz_SelectedIndexChanged(sender As Object, e As EventArgs) Handles kin_v_ediz.SelectedIndexChanged
    End Sub

    Private Sub m_ediz_SelectedIndexChanged(sender As Object, e As EventArgs) Handles m_ediz.SelectedIndexChanged
    End Sub

    Private Sub Плотность_рабочая1_TextChanged(sender As Object, e As EventArgs) Handles Плотность_рабочая1.TextChanged
    End Sub

    ''' <summary>
    ''' The СИ_ value is refreshed only while gotov is True and the text is numeric; otherwise only
    ''' the results are cleared.
    ''' </summary>
    Private Sub kin_v_TextChanged(sender As System.Object, e As System.EventArgs) Handles kin_v.TextChanged

        Сбросить_поля_результатов()

        If gotov Then
            If IsNumeric(Me.kin_v.Text) Then
                Me.СИ_Кинематическая_вязкость.Text = Me.преобразовать_кинематическую_вязкость_в_Стокс(Me.kin_v.Text, Me.kin_v_ediz.Text)
            End If
        End If

    End Sub

    Private Sub m_TextChanged(sender As Object, e As System.EventArgs) Handles m.TextChanged

        Сбросить_поля_результатов()

        If gotov Then

            If IsNumeric(Me.m.Text) Then
                Me.СИ_Динамическая_вязкость.Text = Me.преобразовать_динамическую_вязкость_в_Па_с(Me.m.Text, Me.m_ediz.Text)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The Pa value is made absolute by adding atmospheric pressure for gauge input: 2 бар gauge
    ''' gives 200000 + 101325 = 301325 Pa. mnemo_P2 and the СИ_ field update even when gotov is
    ''' False.
    ''' </summary>
    Private Sub P2_TextChanged(sender As Object, e As System.EventArgs) Handles P2.TextChanged

        Сбросить_поля_результатов()

        If IsNumeric(Me.P2.Text) Then
            Me.mnemo_P2.Text = Me.P2.Text
            Me.СИ_Давление_на_выходе.Text = Me.преобразовать_давление_в_Па(Me.P2.Text, Me.P2_ediz.Text)

            If Me.P2_tip_davlen.Text = "Давление на выходе избыточное" Then
                Me.СИ_Давление_на_выходе.Text = CDbl(Me.СИ_Давление_на_выходе.Text) + CDbl(Me.СИ_Давление_атмосферное.Text)
            End If

        End If

        If gotov Then

            ' For saturated steam the outlet temperature follows from outlet pressure: the Pa
            ' value is divided by 1000 before the saturation-curve call, and 273.15 is added to
            ' the result rounded to five places, so the stored value is in kelvin. gotov is held
            ' False during the write so gotov-guarded handlers that the write sets off do nothing.
            If Me.sreda.Text = "Насыщенный водяной пар" Then
                If (IsNumeric(Me.СИ_Давление_на_выходе.Text)) Then

                    If CDbl(Me.СИ_Давление_на_выходе.Text) > 0 Then
                        gotov = False
                        Me.СИ_Температура_после_регулятора.Text = Math.Round(Me.temper_nash_para_ot_davlen(Me.СИ_Давление_на_выходе.Text / 1000), 5) + 273.15
                        gotov = True
                    End If

                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Converts flow to kg/h in СИ_Расход_кг_ч after si() runs. Normal-volume units use
    ''' СИ_Плотность_нормальная, and working-volume units use p_rab (g/cm3) times 1000, i.e. kg/m3:
    ''' 10 м3/ч at 0.85 gives 8500 kg/h. The per-second units also carry 3.6, since 1 l/s is 3.6
    ''' m3/h. An unlisted unit leaves the old value.
    ''' </summary>
    Private Sub Q_TextChanged(sender As System.Object, e As System.EventArgs) Handles Q.TextChanged

        Сбросить_поля_результатов()

        If IsNumeric(Me.Q.Text) Then
            Me.mnemo_Q.Text = Me.Q.Text
            si()


            If Me.Q_edizm.Text = "кг/ч" Then Me.СИ_Расход_кг_ч.Text = Me.Q.Text
            If Me.Q_edizm.Text = "т/ч" Then Me.СИ_Расход_кг_ч.Text = CDbl(Me.Q.Text) * 1000
            If Me.Q_edizm.Text = "нм3/ч" Then Me.СИ_Расход_кг_ч.Text = CDbl(Me.Q.Text) * CDbl(Me.СИ_Плотность_нормальная.Text)

            If Me.Q_edizm.Text = "нл/с" Then Me.СИ_Расход_кг_ч.Text = CDbl(Me.Q.Text) * CDbl(Me.СИ_Плотность_нормальная.Text) * 3.6

            If Me.Q_edizm.Text = "м3/ч" Then Me.СИ_Расход_кг_ч.Text = CDbl(Me.Q.Text) * (CDbl(Me.p_rab.Text) * 1000)
            If Me.Q_edizm.Text = "л/с" Then Me.СИ_Расход_кг_ч.Text = CDbl(Me.Q.Text) * (CDbl(Me.p_rab.Text) * 1000) * 3.6

        End If


    End Sub

    Private Sub P1_ediz_SelectedIndexChanged(sender As Object, e As EventArgs) Handles P1_ediz.SelectedIndexChanged
    End Sub

    Private Sub P2_ediz_SelectedIndexChanged(sender As Object, e As EventArgs) Handles P2_ediz.SelectedIndexChanged
    End Sub

    Private Sub Q_edizm_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Q_edizm.SelectedIndexChanged
    End Sub

    Private Sub a_TextChanged(sender As System.Object, e As System.EventArgs) Handles a.TextChanged
        Сбросить_поля_результатов()
    End Sub

    Private Sub Степень_сухости_пара_TextChanged(sender As System.Object, e As System.EventArgs) Handles Степень_сухости_пара.TextChanged
    End Sub

    Private Sub K_TextChanged(sender As System.Object, e As System.EventArgs) Handles K.TextChanged
        Сбросить_поля_результатов()
    End Sub

    Private Sub Pnp_ediz_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Pnp_ediz.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Pkr_ediz_TextChanged also fires on a selection change, so Pkr is rebuilt twice from the same
    ''' СИ_ value with the same result.
    ''' </summary>
    Private Sub Pkr_ediz_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Pkr_ediz.SelectedIndexChanged
        If gotov Then
            Pkr.Text = Me.преобразовать_давление_из_Па(СИ_Критическое_давление.Text, Pkr_ediz.Text)
        End If
    End Sub

    ''' <summary>
    ''' Writing m.Text raises m_TextChanged, which clears results and recomputes the Pa·s value from
    ''' the converted text.
    ''' </summary>
    Private Sub m_ediz_TextChanged(sender As System.Object, e As System.EventArgs) Handles m_ediz.TextChanged, m_ediz.SelectedIndexChanged
        If gotov Then
            Me.m.Text = Me.преобразовать_динамическую_вязкость_из_Па_с(Me.СИ_Динамическая_вязкость.Text, Me.m_ediz.Text)
        End If
    End Sub

    Private Sub kin_v_ediz_TextChanged(sender As Object, e As System.EventArgs) Handles kin_v_ediz.TextChanged, kin_v_ediz.SelectedIndexChanged
        If gotov Then
            Me.kin_v.Text = Me.преобразовать_кинематическую_вязкость_из_Стокс(Me.СИ_Кинематическая_вязкость.Text, Me.kin_v_ediz.Text)
        End If
    End Sub

    ''' <summary>
    ''' Re-runs the working-density handler with Nothing arguments so Плотность_рабочая1 is redrawn
    ''' in the newly chosen unit.
    ''' </summary>
    Private Sub Плотность_рабочая1_ediz_TextChanged(sender As Object, e As System.EventArgs) Handles Плотность_рабочая1_ediz.TextChanged, Плотность_рабочая1_ediz.SelectedIndexChanged
        Me.p_rab_TextChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' tk holds kelvin: "K" copies it, and any other unit subtracts 273.15, so 373.15 becomes 100.
    ''' The downstream temperature is then re-rendered through its own handler.
    ''' </summary>
    Private Sub t_ediz_TextChanged(sender As System.Object, e As System.EventArgs) Handles t_ediz.TextChanged, t_ediz.SelectedIndexChanged
        If gotov Then
            mnemo_T1_ed.Text = Me.t_ediz.Text
            mnemo_T2_ed.Text = Me.t_ediz.Text
            If t_ediz.Text = "K" Then
                t.Text = tk.Text
            Else
                t.Text = CDbl(tk.Text) - 273.15
            End If

            Me.СИ_Температура_после_регулятора_TextChanged(Nothing, Nothing)
        End If
    End Sub

    Private Sub Pnp_ediz_TextChanged(sender As Object, e As System.EventArgs) Handles Pnp_ediz.TextChanged, Pnp_ediz.SelectedIndexChanged
        If gotov Then
            Pnp.Text = Me.преобразовать_давление_из_Па(Me.СИ_Давление_насыщенных_паров.Text, Me.Pnp_ediz.Text)
        End If
    End Sub

    Private Sub Pkr_ediz_TextChanged(sender As Object, e As System.EventArgs) Handles Pkr_ediz.TextChanged
        If gotov Then
            Pkr.Text = Me.преобразовать_давление_из_Па(Me.СИ_Критическое_давление.Text, Me.Pkr_ediz.Text)
        End If
    End Sub

    ''' <summary>
    ''' p_rab is in g/cm3, so it is shown unchanged for г/см3 and times 1000 otherwise, both rounded
    ''' to 10 places. The СИ_ copy is always kg/m3: 0.85 gives 850.
    ''' </summary>
    Private Sub p_rab_TextChanged(sender As Object, e As System.EventArgs) Handles p_rab.TextChanged
        If IsNumeric(p_rab.Text) Then

            If Плотность_рабочая1_ediz.Text = "г/см3" Then
                Me.Плотность_рабочая1.Text = Math.Round(CDbl(Me.p_rab.Text), 10)
            Else
                Me.Плотность_рабочая1.Text = Math.Round(Me.p_rab.Text * 1000, 10)
            End If

        End If

        If IsNumeric(Me.p_rab.Text) Then
            Me.СИ_Плотность_рабочая1.Text = CDbl(Me.p_rab.Text) * 1000
        End If
    End Sub

    ''' <summary>
    ''' Factors relative to Pa·s: P and г/(см*с) are 0.1, cP is 0.001, and the other three units are
    ''' equal to Pa·s; 50 cP gives 0.05. An unlisted unit returns Nothing.
    ''' </summary>
    Function преобразовать_динамическую_вязкость_в_Па_с(вязкость, ед_изм)
        Select Case ед_изм
            Case "Па*с"
                преобразовать_динамическую_вязкость_в_Па_с = вязкость

            Case "P"
                преобразовать_динамическую_вязкость_в_Па_с = вязкость * 0.1

            Case "cP"
                преобразовать_динамическую_вязкость_в_Па_с = вязкость * 0.001

            Case "кг/(м*с)"
                преобразовать_динамическую_вязкость_в_Па_с = вязкость

            Case "г/(см*с)"
                преобразовать_динамическую_вязкость_в_Па_с = вязкость * 0.1

            Case "Н*с/м2"
                преобразовать_динамическую_вязкость_в_Па_с = вязкость

        End Select
    End Function

    ''' <summary>
    ''' Divides by the same factors used to convert to Pa·s, so a round trip through both functions
    ''' returns the starting value.
    ''' </summary>
    Function преобразовать_динамическую_вязкость_из_Па_с(вязкость, ед_изм)
        Select Case ед_изм
            Case "Па*с"
                преобразовать_динамическую_вязкость_из_Па_с = вязкость

            Case "P"
                преобразовать_динамическую_вязкость_из_Па_с = вязкость / 0.1

            Case "cP"
                преобразовать_динамическую_вязкость_из_Па_с = вязкость / 0.001

            Case "кг/(м*с)"
                преобразовать_динамическую_вязкость_из_Па_с = вязкость

            Case "г/(см*с)"
                преобразовать_динамическую_вязкость_из_Па_с = вязкость / 0.1

            Case "Н*с/м2"
                преобразовать_динамическую_вязкость_из_Па_с = вязкость

        End Select
    End Function

    ''' <summary>
    ''' One Stokes equals 1 см2/с, 100 cS or мм2/с, and 0.0001 м2/с: 25 cS gives 0.25 St, and 1 м2/с
    ''' gives 10000 St.
    ''' </summary>
    Function преобразовать_кинематическую_вязкость_в_Стокс(вязкость, ед_изм)
        Select Case ед_изм
            Case "S"
                преобразовать_кинематическую_вязкость_в_Стокс = (вязкость)

            Case "cS"
                преобразовать_кинематическую_вязкость_в_Стокс = (вязкость) / 100

            Case "м2/с"
                преобразовать_кинематическую_вязкость_в_Стокс = (вязкость) / 0.0001

            Case "см2/с"
                преобразовать_кинематическую_вязкость_в_Стокс = (вязкость)

            Case "мм2/с"
                преобразовать_кинематическую_вязкость_в_Стокс = (вязкость) / 100

        End Select
    End Function

    ''' <summary>
    ''' Inverse of the conversion to Stokes with the same factors: 1 St gives 100 cS and 0.0001
    ''' м2/с.
    ''' </summary>
    Function преобразовать_кинематическую_вязкость_из_Стокс(вязкость, ед_изм)
        Select Case ед_изм
            Case "S"
                преобразовать_кинематическую_вязкость_из_Стокс = (вязкость)

            Case "cS"
                преобразовать_кинематическую_вязкость_из_Стокс = (вязкость) * 100

            Case "м2/с"
                преобразовать_кинематическую_вязкость_из_Стокс = (вязкость) * 0.0001

            Case "см2/с"
                преобразовать_кинематическую_вязкость_из_Стокс = (вязкость)

            Case "мм2/с"
                преобразовать_кинематическую_вязкость_из_Стокс = (вязкость) * 100

        End Select
    End Function

    ''' <summary>
    ''' Multiplies by the size of one unit in pascals: ат is 98066.5, атм is 101325, бар is 100000,
    ''' so 2 бар gives 200000. "Па (Н/м2)" returns the input as passed, which may still be text.
    ''' </summary>
    Function преобразовать_давление_в_Па(давление, ед_изм)
        Select Case ед_изм
            Case "Па (Н/м2)"
                преобразовать_давление_в_Па = давление
            Case "кПа"
                преобразовать_давление_в_Па = давление * 1000
            Case "МПа"
                преобразовать_давление_в_Па = давление * 1000000
            Case "ат (кгс/см2)"
                преобразовать_давление_в_Па = давление * 98066.5
            Case "атм"
                преобразовать_давление_в_Па = давление * 101325
            Case "бар"
                преобразовать_давление_в_Па = давление * 100000
            Case "м вод. ст."
                преобразовать_давление_в_Па = давление * 9806.65
            Case "мм вод. ст."
                преобразовать_давление_в_Па = давление * 9.80665
            Case "мм рт. ст."
                преобразовать_давление_в_Па = давление * 133.322
            Case "psi"
                преобразовать_давление_в_Па = давление * 6894.76
        End Select
    End Function

    ''' <summary>
    ''' Undoes the conversion to Pa with the same factors, written as divisions or as the reciprocal
    ''' multipliers for кПа and МПа: 101325 Pa in атм gives 1.
    ''' </summary>
    Function преобразовать_давление_из_Па(давление, ед_изм)
        Select Case ед_изм
            Case "Па (Н/м2)"
                преобразовать_давление_из_Па = давление
            Case "кПа"
                преобразовать_давление_из_Па = давление * 0.001
            Case "МПа"
                преобразовать_давление_из_Па = давление * 0.000001
            Case "ат (кгс/см2)"
                преобразовать_давление_из_Па = давление / 98066.5
            Case "атм"
                преобразовать_давление_из_Па = давление / 101325
            Case "бар"
                преобразовать_давление_из_Па = давление / 100000
            Case "м вод. ст."
                преобразовать_давление_из_Па = давление / 9806.65
            Case "мм вод. ст."
                преобразовать_давление_из_Па = давление / 9.80665
            Case "мм рт. ст."
                преобразовать_давление_из_Па = давление / 133.322
            Case "psi"
                преобразовать_давление_из_Па = давление / 6894.76
        End Select
    End Function
End Class
