' Sizes a gas control valve from the form's pressures, flow and density, and keeps the dependent
' fields in step as the user edits them. raschet_gaz_diametry picks a flow regime, computes the
' required Kv and turns it into a minimum bore, which load_du uses to fill the three diameter
' lists. Selecting a diameter, unit, medium state or valve type fires handlers that convert values
' and rerun the liquid or gas calculation. The diameter handlers do nothing until the load handler
' sets gotov. The valve-type handler reads the coefficients Kvusl_d2, Xt and Fs1 from the
' database, and the sizing needs them.
Partial Public Class Form_KV

    ''' <summary>
    ''' Computes the required Kv, writes each step to ListBox1 for the user to follow, and stores
    ''' the result rounded to five places in rez_Kv_rasch. Text boxes are used in arithmetic
    ''' directly, so they are converted to numbers implicitly, and an empty or non-numeric box
    ''' throws.
    ''' </summary>
    Sub raschet_gaz_diametry()
        Dim Kv_turb As Object
        Dim Kv_lam As Object
        Dim Kv_rasch As Object
        Dim d_predp As Object
        Dim vyazkost As Object
        vyazkost = преобразовать_динамическую_вязкость_из_Па_с(СИ_Динамическая_вязкость.Text, "cP")
        ' Relative pressure drop. For example, P1 = 1,000,000 and P2 = 600,000 give x = 0.4.
        Dim x = (P1_si.Text - P2_si.Text) / P1_si.Text
        Dim Fa = a.Text / 1.4
        Dim Xtr = Xt.Text
        ' Expansion factor. With x = 0.4, a = 1.4 (so Fa = 1) and Xt = 0.7, e = 1 − 0.4/2.1 ≈
        ' 0.81. When x exceeds Fa·Xt, e falls below 2/3, so in critical flow the floor on the next
        ' line always applies and e is 0.67.
        Dim e = 1 - x / (3 * Fa * Xtr)
        If e < 0.67 Then e = 0.67

        ListBox1.Items.Add("x=" & x)
        ListBox1.Items.Add("Fa=" & Fa)
        ListBox1.Items.Add("Xtr=" & Xtr)
        ListBox1.Items.Add("e=" & e)

        ' Critical flow: the drop term under the square root is capped at Fa·Xt instead of x, so
        ' raising x no further changes Kv.
        If x > Fa * Xtr Then
            ListBox1.Items.Add("Критическое течение")
            Kv_rasch = (Qrab.Text / (31.6 * e * Math.Sqrt(Fa * Xtr * P1_si.Text * СИ_Плотность_рабочая1.Text)))
            ListBox1.Items.Add("Kv_raschet=" & Kv_rasch)

            ' Kvusl_d2 is the database's Kv per squared nominal diameter, so the root gives a
            ' bore. For example, Kv = 40 and Kvusl_d2 = 0.016 give d² = 2500 and d = 50.
            d_predp = Math.Sqrt(Kv_rasch / Kvusl_d2.Text)
            ListBox1.Items.Add("d_predp=" & d_predp)

            d_predp = tablich_du(d_predp)
            ListBox1.Items.Add("d_predp=" & d_predp)
            load_du(d_predp)
        Else
            ListBox1.Items.Add("Не критическое течение")
            ' Turbulent estimate. It is compared with the laminar one below to choose the regime.
            Kv_turb = (Qrab.Text / (31.6 * e * Math.Sqrt(x * P1_si.Text * СИ_Плотность_рабочая1.Text)))
            ' Laminar estimate, which depends on the viscosity and the drop P1 − P2 instead of
            ' density.
            Kv_lam = (Qrab.Text * vyazkost / (217 * (P1_si.Text - P2_si.Text))) ^ (2 / 3) / (e * Fs1.Text)
            ListBox1.Items.Add("Kv_turb=" & Kv_turb)
            ListBox1.Items.Add("Kv_lam=" & Kv_lam)

            ' The ratio decides the regime. It is below 0.46 for laminar flow, above 20 for
            ' turbulent flow, and strictly between the two for the transitional regime. A ratio of
            ' exactly 0.46 or 20 enters none of the three blocks.
            Dim kv_razdel = Kv_turb / Kv_lam
            ListBox1.Items.Add("Kv_turb_na_Kv_lam=" & kv_razdel)
            If kv_razdel < 0.46 Then
                ListBox1.Items.Add("Ламинарный поток")

                ' This is the same expression as Kv_lam, recomputed.
                Kv_rasch = (Qrab.Text * vyazkost / (217 * (P1_si.Text - P2_si.Text))) ^ (2 / 3) / (e * Fs1.Text)
                ListBox1.Items.Add("Kv_raschet=" & Kv_rasch)

                d_predp = Math.Sqrt(Kv_rasch / Kvusl_d2.Text)
                ListBox1.Items.Add("d_predp=" & d_predp)

                d_predp = tablich_du(d_predp)
                ListBox1.Items.Add("d_predp=" & d_predp)
                load_du(d_predp)
            End If

            If kv_razdel > 20 Then
                ListBox1.Items.Add("Турбулентный поток")

                Kv_rasch = (Qrab.Text / (31.6 * e * Math.Sqrt(x * P1_si.Text * СИ_Плотность_рабочая1.Text)))

                ListBox1.Items.Add("Kv_raschet=" & Kv_rasch)

                d_predp = Math.Sqrt(Kv_rasch / Kvusl_d2.Text)
                ListBox1.Items.Add("d_predp=" & d_predp)

                d_predp = tablich_du(d_predp)
                ListBox1.Items.Add("d_predp=" & d_predp)
                load_du(d_predp)
            End If

            If 0.46 < kv_razdel And kv_razdel < 20 Then
                ListBox1.Items.Add("Переходной режим")

                ' Correction factor for the transitional regime, as a sixth-degree polynomial
                ' in kv_razdel over the range 0.46 to 20. Kv_rasch is divided by Fr below.
                Dim Fr = -0.00000089157207181119 * kv_razdel ^ 6 + 0.0000596526716580911 * kv_razdel ^ 5 - 0.00155850917978846 * kv_razdel ^ 4 + 0.0200999811341252 * kv_razdel ^ 3 - 0.133465877192818 * kv_razdel ^ 2 + 0.437877463987867 * kv_razdel + 0.332713002364418
                ListBox1.Items.Add("Fr=" & Fr)
                ' This is the turbulent formula with Fr added to the denominator, so an Fr below 1
                ' raises the required Kv.
                Kv_rasch = (Qrab.Text / (31.6 * e * Fr * Math.Sqrt(x * P1_si.Text * СИ_Плотность_рабочая1.Text)))
                ListBox1.Items.Add("Kv_raschet=" & Kv_rasch)

                d_predp = Math.Sqrt(Kv_rasch / Kvusl_d2.Text)
                ListBox1.Items.Add("d_predp=" & d_predp)

                d_predp = tablich_du(d_predp)
                ListBox1.Items.Add("d_predp=" & d_predp)
                load_du(d_predp)
            End If
        End If
        ' Kv_rasch holds the value from whichever regime block ran last.
        rez_Kv_rasch.Text = Math.Round(Kv_rasch, 5)
    End Sub

    ''' <summary>
    ''' Refills D1, D2 and d_usl with every standard diameter not smaller than min_du. The scan
    ''' starts at index 1, so element 0 of arr_du_standart is never offered. Each list then selects
    ''' its first qualifying entry in array order. That selection fires the diameter handlers, and
    ''' they return early until gotov is set.
    ''' </summary>
    Sub load_du(min_du As Object)
        D1.Items.Clear()
        D2.Items.Clear()
        d_usl.Items.Clear()
        For i = 1 To arr_du_standart.Count - 1
            If arr_du_standart(i) >= min_du Then
                D1.Items.Add(arr_du_standart(i))
                D2.Items.Add(arr_du_standart(i))
                d_usl.Items.Add(arr_du_standart(i))
            End If
        Next
        If D1.Items.Count > 0 Then D1.SelectedIndex = 0
        If D2.Items.Count > 0 Then D2.SelectedIndex = 0
        If d_usl.Items.Count > 0 Then d_usl.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Recomputes the inlet velocity from D1 and p_rab, then reruns the liquid or gas calculation
    ''' according to the medium state.
    ''' </summary>
    Private Sub D1_TextChanged(sender As Object, e As EventArgs) Handles D1.TextChanged, D1.SelectedIndexChanged
        ' gotov is set only at the end of Form_KV_Load, so changes made while lists are being
        ' filled during start-up are ignored here.
        If Not gotov Then Return
        СИ_Скорость_потока_до_регулятора.Text = расчетать_скорость_м_с(D1.Text, p_rab.Text)
        If sreda_sost.Text = "Жидкость" Then
            raschet_jidkost()
        Else
            raschet_gaz()
        End If
        ' The left diffuser is shown only when the inlet pipe diameter differs from the valve's
        ' nominal diameter, compared as text.
        If D1.Text = d_usl.Text Then
            Диффузор_левый.Visible = False
        Else
            Диффузор_левый.Visible = True
        End If
    End Sub

    Private Sub D2_TextChanged(sender As Object, e As EventArgs) Handles D2.TextChanged, D2.SelectedIndexChanged
        If Not gotov Then Return
        СИ_Скорость_потока_после_регулятора.Text = расчетать_скорость_м_с(D2.Text, p_rab2.Text)
        If sreda_sost.Text = "Жидкость" Then
            raschet_jidkost()
        Else
            raschet_gaz()
        End If
        If D2.Text = d_usl.Text Then
            Диффузор_правый.Visible = False
        Else
            Диффузор_правый.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Changing the valve's nominal diameter rechecks it against both pipe diameters, recomputes
    ''' both velocities and the sizing, and updates both diffusers.
    ''' </summary>
    Private Sub d_usl_TextChanged(sender As Object, e As EventArgs) Handles d_usl.TextChanged, d_usl.SelectedIndexChanged
        If Not gotov Then Return
        ' CDbl throws if any of the three boxes is empty or non-numeric. A valve larger than
        ' either pipe shows a message and turns the text red, but the recalculation still runs.
        If (CDbl(d_usl.Text) > CDbl(D1.Text)) Or (CDbl(d_usl.Text) > CDbl(D2.Text)) Then
            MsgBox("Ду клапана больше чем ду трубы")
            d_usl.ForeColor = Color.Red
        Else
            d_usl.ForeColor = Color.Black
        End If
        СИ_Скорость_потока_до_регулятора.Text = расчетать_скорость_м_с(D1.Text, p_rab.Text)
        СИ_Скорость_потока_после_регулятора.Text = расчетать_скорость_м_с(D2.Text, p_rab2.Text)
        If sreda_sost.Text = "Жидкость" Then
            raschet_jidkost()
        Else
            raschet_gaz()
        End If
        If D1.Text = d_usl.Text Then
            Диффузор_левый.Visible = False
        Else
            Диффузор_левый.Visible = True
        End If
        If D2.Text = d_usl.Text Then
            Диффузор_правый.Visible = False
        Else
            Диффузор_правый.Visible = True
        End If
    End Sub

    Private Sub rez_Kv_prin_TextChanged(sender As Object, e As EventArgs) Handles rez_Kv_prin.TextChanged
    End Sub

    Private Sub P1_si_pa_TextChanged(sender As Object, e As EventArgs) Handles P1_si_pa.TextChanged
        ' The value is scaled by 1000 and rounded to five decimals into the companion box.
        P1_si_Kpa.Text = Math.Round(P1_si_pa.Text * 1000, 5)
    End Sub

    Private Sub P2_si_pa_TextChanged(sender As Object, e As EventArgs) Handles P2_si_pa.TextChanged
        P2_si_Kpa.Text = Math.Round(P2_si_pa.Text * 1000, 5)
    End Sub

    ''' <summary>
    ''' Rebuilds the unit list for the chosen flow type and sets a default unit, which fires
    ''' Q_edizm_TextChanged. An unrecognised type leaves the list empty.
    ''' </summary>
    Private Sub Q_tip_rashoda_TextChanged(sender As Object, e As EventArgs) Handles Q_tip_rashoda.TextChanged, Q_tip_rashoda.SelectedIndexChanged
        Q_edizm.Items.Clear()
        If Q_tip_rashoda.Text = "Массовый расход" Then
            Q_edizm.Items.Add("кг/ч")
            Q_edizm.Items.Add("т/ч")
            Q_edizm.Text = "кг/ч"
        End If
        If Q_tip_rashoda.Text = "Объемный расход" Then
            Q_edizm.Items.Add("м3/ч")
            Q_edizm.Items.Add("л/с")
            Q_edizm.Text = "м3/ч"
        End If
        If Q_tip_rashoda.Text = "Нормированный расход" Then
            Q_edizm.Items.Add("нм3/ч")
            Q_edizm.Items.Add("нл/с")
            Q_edizm.Text = "нм3/ч"
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the SI values through si() first, then expresses the mass flow СИ_Расход_кг_ч in
    ''' the selected unit.
    ''' </summary>
    Private Sub Q_edizm_TextChanged(sender As Object, e As EventArgs) Handles Q_edizm.TextChanged, Q_edizm.SelectedIndexChanged
        mnemo_Q_ed.Text = Q_edizm.Text
        Call si()
        Select Case Q_edizm.Text
            Case "кг/ч"
                Q.Text = СИ_Расход_кг_ч.Text
            Case "т/ч"
                Q.Text = СИ_Расход_кг_ч.Text / 1000
            Case "нм3/ч"
                ' Normalised volume is the mass flow divided by the normal density. For example,
                ' 3600 kg/h at 1.2 gives 3000 нм3/ч, and the нл/с case multiplies that by
                ' 1000/3600, giving about 833.3.
                Q.Text = СИ_Расход_кг_ч.Text / СИ_Плотность_нормальная.Text
            Case "нл/с"
                Q.Text = СИ_Расход_кг_ч.Text / СИ_Плотность_нормальная.Text * (1000 / 3600)
            Case "м3/ч"
                ' p_rab is multiplied by 1000 before dividing. For example, 3600 kg/h with p_rab =
                ' 0.9 gives 4 м3/ч, and the л/с case gives 4·1000/3600 ≈ 1.11.
                Q.Text = СИ_Расход_кг_ч.Text / (p_rab.Text * 1000)
            Case "л/с"
                Q.Text = СИ_Расход_кг_ч.Text / (p_rab.Text * 1000) * (1000 / 3600)
        End Select
    End Sub

    ''' <summary>
    ''' Passes no sender or arguments and reruns the P1 unit conversion, so switching between
    ''' absolute and gauge pressure redisplays P1.
    ''' </summary>
    Private Sub P1_tip_davlen_TextChanged(sender As Object, e As EventArgs) Handles P1_tip_davlen.TextChanged, P1_tip_davlen.SelectedIndexChanged
        P1_ediz_TextChanged(Nothing, Nothing)
    End Sub

    Private Sub P2_tip_davlen_TextChanged(sender As Object, e As EventArgs) Handles P2_tip_davlen.TextChanged, P2_tip_davlen.SelectedIndexChanged
        P2_ediz_TextChanged(Nothing, Nothing)
    End Sub

    Private Sub P2_ediz_TextChanged(sender As Object, e As EventArgs) Handles P2_ediz.TextChanged, P2_ediz.SelectedIndexChanged
        mnemo_P2_ed.Text = P2_ediz.Text
        ' The SI outlet pressure is stored as absolute. In gauge mode the atmospheric pressure is
        ' subtracted first, so 500,000 with 101,325 atmospheric becomes 398,675 before conversion
        ' to the selected unit.
        If P2_tip_davlen.Text = "Давление на выходе абсолютное" Then
            P2.Text = преобразовать_давление_из_Па(СИ_Давление_на_выходе.Text, P2_ediz.Text)
        Else
            P2.Text = преобразовать_давление_из_Па(СИ_Давление_на_выходе.Text - СИ_Давление_атмосферное.Text, P2_ediz.Text)
        End If
    End Sub

    ''' <summary>
    ''' Loads the media for the chosen state from the database, then adapts the flow types and the
    ''' visible input frames to that state.
    ''' </summary>
    Private Sub sreda_sost_TextChanged(sender As Object, e As EventArgs) Handles sreda_sost.TextChanged, sreda_sost.SelectedIndexChanged
        Dim access_bd As New Class_access_bd
        Dim MyConn As OleDb.OleDbConnection = access_bd.connect_to_bd("vibor_klapana", True)
        If Not MyConn Is Nothing Then
            Dim MyCom As OleDb.OleDbCommand = MyConn.CreateCommand
            ' The state is passed as a positional OleDb parameter, so the parameter name is not
            ' used for matching. The reader is closed before the connection.
            MyCom.CommandText = "select naimen from sredi where sostoyanie=? order by naimen"
            MyCom.Parameters.AddWithValue("@sostoyanie", sreda_sost.Text)
            Dim MyReader As OleDb.OleDbDataReader = MyCom.ExecuteReader()
            sreda.Items.Clear()
            Do While MyReader.Read()
                sreda.Items.Add(MyReader.Item("naimen"))
            Loop
            MyReader.Close()
            If sreda.Items.Count > 0 Then sreda.SelectedIndex = 0
            access_bd.connect_close()
            MyConn.Close()
        End If
        ' Only gas gets the normalised flow type. Setting the text to mass flow afterwards refills
        ' the unit list through the flow-type handler.
        Q_tip_rashoda.Items.Clear()
        If sreda_sost.Text = "Жидкость" Or sreda_sost.Text = "Пар" Then
            Q_tip_rashoda.Items.Add("Массовый расход")
            Q_tip_rashoda.Items.Add("Объемный расход")
        End If
        If sreda_sost.Text = "Газ" Then
            Q_tip_rashoda.Items.Add("Массовый расход")
            Q_tip_rashoda.Items.Add("Объемный расход")
            Q_tip_rashoda.Items.Add("Нормированный расход")
        End If
        Q_tip_rashoda.Text = "Массовый расход"
        If sreda_sost.Text = "Жидкость" Then
            Frame_jidkost.Visible = True
            Frame_gaz.Visible = False
        Else
            Frame_jidkost.Visible = False
            Frame_gaz.Visible = True
        End If
        ' The K field is shown in the non-steam branch, while the steam branch leaves it as it
        ' was.
        If sreda_sost.Text = "Пар" Then
            Степень_сухости_пара.Visible = True
            Label_Степень_сухости_пара.Visible = True
        Else
            Степень_сухости_пара.Visible = False
            Label_Степень_сухости_пара.Visible = False
            Label_K.Visible = True
            K.Visible = True
        End If
    End Sub

    Private Sub vid_reg_organa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles vid_reg_organa.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Clears the results, then copies this valve type's coefficients into the form. Kvusl_d2, Xt
    ''' and Fs1 feed raschet_gaz_diametry.
    ''' </summary>
    Private Sub vid_reg_organa_TextChanged(sender As Object, e As EventArgs) Handles vid_reg_organa.TextChanged, vid_reg_organa.SelectedIndexChanged
        Сбросить_поля_результатов()
        Dim access_bd As New Class_access_bd
        Dim MyConn As OleDb.OleDbConnection = access_bd.connect_to_bd("vibor_klapana", True)
        If Not MyConn Is Nothing Then
            Dim MyCom As OleDb.OleDbCommand = MyConn.CreateCommand
            MyCom.CommandText = "select * from koef_pril9 where vid_reg_organa=?"
            MyCom.Parameters.AddWithValue("@vid_reg_organa", vid_reg_organa.Text)
            Dim MyReader As OleDb.OleDbDataReader = MyCom.ExecuteReader()
            ' The value returned by Read is not checked, so a valve type with no row in koef_pril9
            ' throws on the first field access.
            MyReader.Read()
            Kvusl_d2.Text = MyReader.Item("Kv_dusl")
            Fl.Text = MyReader.Item("Fl")
            Xt.Text = MyReader.Item("Xt")
            Fd.Text = MyReader.Item("Fd")
            Fs1.Text = MyReader.Item("Fs1")
            Kc.Text = MyReader.Item("Kc")
            MyReader.Close()
            MyConn.Close()
        End If
    End Sub

    ''' <summary>
    ''' Opens the description dialog modally. Setting Cancel stops Windows Forms from entering its
    ''' context-help cursor mode.
    ''' </summary>
    Private Sub Form_KV_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) _
        Handles Me.HelpButtonClicked
        Dim b As Dialog_descriptions = New Dialog_descriptions()
        b.ShowDialog()
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Start-up runs only while check_trial reports days left. Otherwise the form shows a message
    ''' and closes.
    ''' </summary>
    Private Sub Form_KV_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim trial_Days As Integer = check_trial()
        If trial_Days > 0 Then
            Me.Text = "KVCalc   Пробный период (осталось дней): " & trial_Days
            t.Text = 50
            P1.Text = 7
            P2.Text = 4
            Q.Text = 20
            СИ_Давление_на_входе.Text = 10
            СИ_Давление_на_выходе.Text = 10
            P2_si.Text = 10
            ' The defaults for t, P1, P2 and Q are written again after LOAD_PARAM, so they replace
            ' whatever it put there. gotov becomes true only after this, and the call to
            ' sreda_TextChanged then runs the first full recalculation.
            If LOAD_PARAM() Then
                t.Text = 50
                P1.Text = 7
                P2.Text = 4
                Q.Text = 20
                gotov = True
                sreda_TextChanged(Nothing, Nothing)
            Else
                Me.Close()
            End If
        Else
            MsgBox("Период пробной версии истек.")
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Builds a date from characters of a 22-character string and returns a fixed fallback date for
    ''' any other length.
    ''' </summary>
    Function get_date(s As String) As Date
        Dim lettr_date As Date
        ' Characters are taken from fixed positions to form a slash-separated text of two, two and
        ' four characters. The assignment to Date converts it implicitly, which depends on the
        ' current culture and throws if the text is not a valid date.
        If Len(s) = 22 Then
            lettr_date = s(13) & s(3) & "/" & s(10) & s(17) & "/" & s(2) & s(8) & s(7) & s(19)
        Else
            lettr_date = "01/01/2000"
        End If
        Return lettr_date
    End Function
End Class
