' Sizes a control valve for liquid flow from values read out of the form's text fields. It writes
' the chosen nominal diameter, calculated Kv and table Kv back to the form and logs each
' intermediate value to ListBox1. raschet_jidkost picks a flow regime from the ratio of turbulent
' to laminar Kv. For the laminar, transitional, flashing and turbulent regimes it repeats a
' piping-factor correction, stepping the trial diameter through tablich_du until the trial covers
' the diameter implied by the table Kv. Writing rez_Kv_rasch raises rez_Kv_rasch_TextChanged,
' which turns that Kv back into a diameter and shows the outlet velocity.
Imports System.Math
''' <summary>
''' Расчет клапанов регулирующих.
''' </summary>
Partial Public Class Form_KV

    Private Sub d_usl_SelectedIndexChanged(sender As Object, e As EventArgs) Handles d_usl.SelectedIndexChanged

    End Sub

    Private Sub rez_Kv_rasch_TextChanged(sender As Object, e As EventArgs) Handles rez_Kv_rasch.TextChanged
        ' The IsNumeric and positive checks keep CDbl and Sqrt off blank or partial text. They
        ' also mean the zeros written in the cavitation branch of raschet_jidkost leave the
        ' velocity field untouched.
        If IsNumeric(rez_Kv_rasch.Text) AndAlso CDbl(rez_Kv_rasch.Text) > 0 Then
            Dim diam As Double
            ' Inverts Kv = Kvusl_d2 * d², so the diameter grows with the square root of Kv. For
            ' example, Kv 40 and Kvusl_d2 0.1 give d = 20.
            diam = Sqrt(CDbl(rez_Kv_rasch.Text) / CDbl(Kvusl_d2.Text))
            СИ_Скорость_потока_на_вых_регулятора.Text = расчетать_скорость_м_с(diam, p_rab2.Text)
        End If
    End Sub

    ''' <summary>
    ''' Returns the mean velocity in m/s for the mass flow in СИ_Расход_кг_ч through a circle of the
    ''' given diameter.
    ''' </summary>
    Function расчетать_скорость_м_с(ByVal диаметр_мм, ByVal плотность_г_см3)
        Dim площадь_мм2, Q_мм3_с

        площадь_мм2 = 0.7857142857142857 * (диаметр_мм ^ 2)
        ' kg/h times 1000/3600 gives g/s, dividing by g/cm³ gives cm³/s, and times 1000 gives
        ' mm³/s. For example, 3600 kg/h at 1 g/cm³ gives 1e6 mm³/s.
        Q_мм3_с = (CDbl(СИ_Расход_кг_ч.Text) * 10 ^ 7) / (плотность_г_см3 * 1000 * 36)

        ' Dividing mm³/s by mm² gives mm/s, and /1000 gives m/s. For example, 1e6 mm³/s through d
        ' = 20 mm (area about 314.3 mm²) gives about 3.18 m/s.
        Return (Q_мм3_с / площадь_мм2) / 1000
    End Function

    Sub raschet_jidkost()
        ' Any runtime error, such as CDbl on an empty field, jumps to L1, which shows the message
        ' and then falls through to L2.
        On Error GoTo L1
        Dim Kv_tablich As Double
        Dim Kv_lam As Double
        Dim Kv_per As Double
        Dim Kv_turb As Double
        Dim Kv_vsk As Double
        Dim d_predpologaemoe, d_rashchet As Double
        Dim d_tablich As Double
        Dim Fp As Double
        Dim Fr As Double
        Dim discr As Double
        ' gotov is held False during the calculation and restored at L2. Every path reaches L2,
        ' because L1 falls through to it.
        Dim gotov_old As Boolean = gotov
        gotov = False

        Dim vyazkost As Double
        vyazkost = преобразовать_динамическую_вязкость_из_Па_с(СИ_Динамическая_вязкость.Text, "cP")

        Dim Kvt As Double
        Dim Kvl As Double
        Dim Kvt_na_Kvl As Double

        ' Turbulent Kv without piping correction. For example, Q 10, density 1000 and dP 1 give 10
        ' * Sqrt(1) = 10.
        Kvt = CDbl(Qrab.Text) * Sqrt(CDbl(СИ_Плотность_нормальная.Text) * 0.001 / CDbl(dP.Text))

        ' Laminar Kv. With Q 10, viscosity 1 cP, dP 1 and Fs1 1, it is (10/217)^(2/3) ≈ 0.129, so
        ' the ratio on the next line is about 78.
        Kvl = (CDbl(Qrab.Text) * vyazkost / (217 * CDbl(dP.Text))) ^ (2 / 3) / CDbl(Fs1.Text)

        Kvt_na_Kvl = Kvt / Kvl

        ListBox1.Items.Add("FpKv_turb=" & Math.Round(Kvt, 5))
        ListBox1.Items.Add("FpKv_lam=" & Math.Round(Kvl, 5))
        ListBox1.Items.Add("Kvt_na_Kvl=" & Math.Round(Kvt_na_Kvl, 5))


        ' A ratio up to 0.46 is laminar, between 0.46 and 20 transitional, and 20 or more
        ' turbulent or cavitating. The laminar case is tested before Pnp and Pkr are read, so it
        ' needs neither.
        If Kvt_na_Kvl <= 0.46 Then 'Ламинарное течение

            ListBox1.Items.Add("Ламинарное течение----------------------------")
            ' This starts equal to Kvl, and the loop refines it with Fp.
            Kv_lam = (CDbl(Qrab.Text) * vyazkost / (217 * dP.Text)) ^ (2 / 3) / Fs1.Text
            ' The starting guess is whatever diameter d_usl shows, and the result is written back
            ' there, so a repeated run starts from the last answer.
            d_predpologaemoe = d_usl.Text
            ListBox1.Items.Add("Kv_lam=" & Kv_lam)
            ListBox1.Items.Add("d_predpologaemoe=" & d_predpologaemoe)
            Do
                ' Piping geometry factor from the trial diameter against D1 and D2, using the
                ' current Kv. A trial diameter of 0 would divide by zero here.
                Fp = 1 / Sqrt(1 + (0.5 * (1 - (d_predpologaemoe / CDbl(D1.Text)) ^ 2) ^ 2 + 0.5 * (1 - (d_predpologaemoe / CDbl(D2.Text)) ^ 2) ^ 2 - (d_predpologaemoe / CDbl(D1.Text)) ^ 4 + (d_predpologaemoe / CDbl(D2.Text)) ^ 4) * Kv_lam ^ 2 / (0.0016 * d_predpologaemoe ^ 4))
                ListBox1.Items.Add("Fp=" & Fp)

                Kv_lam = (CDbl(Qrab.Text) * vyazkost / (217 * dP.Text)) ^ (2 / 3) / (Fp * Fs1.Text)
                ListBox1.Items.Add("Kv_lam=" & Kv_lam)
                ' The Kz margin is applied before the table lookup, so the table Kv includes it.
                Kv_lam = Kv_lam * CDbl(Kz.Text)
                ListBox1.Items.Add("Kv_lam*1.2=" & Kv_lam)
                Kv_tablich = tablich_kvu(Kv_lam)
                ListBox1.Items.Add("Kv_tablich=" & Kv_tablich)
                d_rashchet = Sqrt(Kv_tablich / CDbl(Kvusl_d2.Text))
                d_tablich = tablich_du(d_rashchet)
                ListBox1.Items.Add("d_rashchet=" & d_rashchet)
                ListBox1.Items.Add("d_tablich=" & d_tablich)
                discr = 0
                ' discr is a Double, and Not 0 is -1 (True) while Not -1 is 0 (False). The loop
                ' therefore repeats only while the trial diameter is below the diameter implied by
                ' the table Kv.
                If d_predpologaemoe >= d_tablich Then
                    discr = -1
                Else
                    ' Adds 0.000001 before the lookup, so a trial already equal to a table entry
                    ' is not passed in unchanged.
                    d_predpologaemoe = tablich_du(d_predpologaemoe + 0.000001)
                End If
                ListBox1.Items.Add("цикл-------")
            Loop While Not discr

            rez_techenie.Text = "Ламинарное течение"
            rez_techenie.ForeColor = Color.Orange
            d_usl.Text = d_predpologaemoe
            ' Kz is divided back out, so rez_Kv_rasch shows the Kv without margin while
            ' rez_Kv_prin shows the table value chosen with it.
            rez_Kv_rasch.Text = Math.Round(Kv_lam / CDbl(Kz.Text), 5)
            rez_Kv_prin.Text = Kv_tablich
            ' Skips the other regime checks and the error report.
            GoTo L2
        End If

        ' When either pressure is blank or zero, every non-laminar ratio falls through to the
        ' turbulent calculation at the end. OrElse keeps CDbl from running on a blank field.
        If (Pnp.Text = "" OrElse CDbl(Pnp.Text) = 0) OrElse (Pkr.Text = "" OrElse CDbl(Pkr.Text) = 0) Then
            rez_prim.Text = "Из-за отсутствия данных о критическом давлении и давления насыщенных паров произведен расчет для турбулентного потока."
        Else
            ' The ratio is stored in a text box and read back with CDbl, so later steps use the
            ' rounded value.
            Pnp_Pkr.Text = Math.Round(CDbl(Pnp.Text) / CDbl(Pkr.Text), 10)
            ' Ff is a sixth-degree polynomial in Pnp/Pkr. A ratio of 0 gives 0.9468, and a ratio
            ' of 1 gives about 0.691.
            Ff.Text = 8.0028 * CDbl(Pnp_Pkr.Text) ^ 6 - 27.562 * CDbl(Pnp_Pkr.Text) ^ 5 + 36.585 * CDbl(Pnp_Pkr.Text) ^ 4 - 23.829 * CDbl(Pnp_Pkr.Text) ^ 3 + 8.0603 * CDbl(Pnp_Pkr.Text) ^ 2 - 1.513 * CDbl(Pnp_Pkr.Text) + 0.9468
            ' For example, Fl 0.9, P1 10, Ff 0.9468 and Pnp 1 give 0.81 * 9.0532 ≈ 7.333.
            dPkr.Text = (CDbl(Fl.Text) * CDbl(Fl.Text) * (CDbl(P1_si.Text) - CDbl(Ff.Text) * CDbl(Pnp.Text)))

            If 0.46 < Kvt_na_Kvl And Kvt_na_Kvl < 20 Then 'Переходное течение
                ListBox1.Items.Add("Переходное течение----------------------------")
                ' Fr is a polynomial in the Kv ratio. A ratio of 1 gives about 0.656, and a
                ' smaller Fr raises Kv_per.
                Fr = -8.9157207181119E-07 * Kvt_na_Kvl ^ 6 + 5.96526716580911E-05 * Kvt_na_Kvl ^ 5 - 0.00155850917978846 * Kvt_na_Kvl ^ 4 + 0.0200999811341252 * Kvt_na_Kvl ^ 3 - 0.133465877192818 * Kvt_na_Kvl ^ 2 + 0.437877463987867 * Kvt_na_Kvl + 0.332713002364418

                ListBox1.Items.Add("Fr=" & Fr)

                Kv_per = CDbl(Qrab.Text) * Sqrt(CDbl(СИ_Плотность_нормальная.Text) * 0.001 / CDbl(dP.Text)) / Fr
                d_predpologaemoe = d_usl.Text
                ListBox1.Items.Add("Kv_per=" & Kv_per)
                ListBox1.Items.Add("d_predpologaemoe=" & d_predpologaemoe)
                Do
                    Fp = 1 / Sqrt(1 + (0.5 * (1 - (d_predpologaemoe / CDbl(D1.Text)) ^ 2) ^ 2 + 0.5 * (1 - (d_predpologaemoe / CDbl(D2.Text)) ^ 2) ^ 2 - (d_predpologaemoe / CDbl(D1.Text)) ^ 4 + (d_predpologaemoe / CDbl(D2.Text)) ^ 4) * Kv_per ^ 2 / (0.0016 * d_predpologaemoe ^ 4))
                    ListBox1.Items.Add("Fp=" & Fp)

                    Kv_per = CDbl(Qrab.Text) * Sqrt(CDbl(СИ_Плотность_нормальная.Text) * 0.001 / CDbl(dP.Text)) / (Fp * Fr)
                    ListBox1.Items.Add("Kv_per=" & Kv_per)
                    Kv_per = Kv_per * CDbl(Kz.Text)
                    ListBox1.Items.Add("Kv_per*1.2=" & Kv_per)
                    Kv_tablich = tablich_kvu(Kv_per)
                    ListBox1.Items.Add("Kv_tablich=" & Kv_tablich)
                    d_rashchet = Sqrt(Kv_tablich / CDbl(Kvusl_d2.Text))
                    d_tablich = tablich_du(d_rashchet)
                    ListBox1.Items.Add("d_rashchet=" & d_rashchet)
                    ListBox1.Items.Add("d_tablich=" & d_tablich)
                    discr = 0
                    If d_predpologaemoe >= d_tablich Then
                        discr = -1
                    Else
                        d_predpologaemoe = tablich_du(d_predpologaemoe + 0.000001)
                    End If
                    ListBox1.Items.Add("цикл-------")
                Loop While Not discr


                rez_techenie.Text = "Переходное течение"
                rez_techenie.ForeColor = Color.Orange
                d_usl.Text = d_predpologaemoe
                rez_Kv_rasch.Text = Math.Round(Kv_per / CDbl(Kz.Text), 5)
                rez_Kv_prin.Text = Kv_tablich
            End If

            ' Ends here after the transitional branch, and also for a ratio that is not a number.
            ' Only ratios of 20 or more go on.
            If Not (Kvt_na_Kvl >= 20) Then GoTo L1

            ListBox1.Items.Add("Турбулентный или кавитация-вскипание----------------------------")

            ' A zero Kc sets the note and ends the sizing.
            If CDbl(Kc.Text) = 0 Then
                rez_prim.Text = "Расчет с данным типом клапана при данных условиях невозможен"
                GoTo L1
            End If

            ' A drop above Kc * (P1 - Pnp) counts as cavitation or flashing. Otherwise control
            ' falls out to the turbulent calculation.
            If dP.Text > (CDbl(Kc.Text) * (CDbl(P1_si.Text) - CDbl(Pnp.Text))) Then

                ListBox1.Items.Add("кавитация или вскипание")
                ' Above dPkr the flow is treated as flashing. Otherwise it is cavitation, which
                ' gets no sizing, only zeroed results.
                If CDbl(dP.Text) > CDbl(dPkr.Text) Then

                    ListBox1.Items.Add("Область вскипания----------------------------")
                    If (CDbl(P1_si.Text) - (CDbl(Ff.Text) * CDbl(Pnp.Text))) < 0 Then
                        MsgBox("Ошибка вычисления Kv вскипания: корень квадратный из отрицательного числа")
                        GoTo L2
                    End If
                    ' In the flashing region the pressure term is P1 - Ff * Pnp rather than dP.
                    Kv_vsk = CDbl(Qrab.Text) * Sqrt(CDbl(СИ_Плотность_нормальная.Text) * 0.001 / (CDbl(P1_si.Text) - CDbl(Ff.Text) * CDbl(Pnp.Text)))
                    d_predpologaemoe = d_usl.Text
                    ListBox1.Items.Add("Kv_vsk=" & Kv_vsk)
                    ListBox1.Items.Add("d_predpologaemoe=" & d_predpologaemoe)
                    Do
                        ' The flashing Fp uses Fl and only the inlet diameter D1.
                        Fp = (1 / (CDbl(Fl.Text) * CDbl(Fl.Text)) + (0.5 * ((1 - (d_predpologaemoe / CDbl(D1.Text)) ^ 2) ^ 2) + 1 - (d_predpologaemoe / CDbl(D1.Text)) ^ 4) / (0.0016) * (Kv_vsk / (d_predpologaemoe * d_predpologaemoe)) ^ 2) ^ (-1 / 2)
                        ListBox1.Items.Add("Fp=" & Fp)
                        Kv_vsk = CDbl(Qrab.Text) * Sqrt(CDbl(СИ_Плотность_нормальная.Text) * 0.001 / (CDbl(P1_si.Text) - CDbl(Ff.Text) * CDbl(Pnp.Text))) / Fp
                        ListBox1.Items.Add("Kv_vsk=" & Kv_vsk)
                        Kv_vsk = Kv_vsk * CDbl(Kz.Text)
                        ListBox1.Items.Add("Kv_vsk*1.2=" & Kv_vsk)
                        Kv_tablich = tablich_kvu(Kv_vsk)
                        ListBox1.Items.Add("Kv_tablich=" & Kv_tablich)
                        d_rashchet = Sqrt(Kv_tablich / CDbl(Kvusl_d2.Text))
                        d_tablich = tablich_du(d_rashchet)
                        ListBox1.Items.Add("d_rashchet=" & d_rashchet)
                        ListBox1.Items.Add("d_tablich=" & d_tablich)
                        discr = 0
                        If d_predpologaemoe >= d_tablich Then
                            discr = -1
                        Else
                            d_predpologaemoe = tablich_du(d_predpologaemoe + 0.000001)
                        End If
                        ListBox1.Items.Add("цикл-------")
                    Loop While Not discr

                    rez_techenie.Text = "Область вскипания"
                    rez_techenie.ForeColor = Color.Red
                    d_usl.Text = d_predpologaemoe
                    rez_Kv_rasch.Text = Math.Round(Kv_vsk / CDbl(Kz.Text), 5)
                    rez_Kv_prin.Text = Kv_tablich
                Else

                    ListBox1.Items.Add("Область кавитации - Конец")
                    rez_techenie.Text = "Область кавитации"
                    rez_techenie.ForeColor = Color.Red
                    rez_prim.Text = "Критический режим не может быть определен. Отсутствуют необходимые параметры среды. "
                    ' Zeros are written as results. The rez_Kv_rasch handler ignores them because
                    ' of its positive check.
                    rez_d_rasch.Text = 0
                    rez_Kv_rasch.Text = 0
                    rez_Kv_prin.Text = 0
                End If
                GoTo L1
            End If
        End If

        ' Reached with a ratio of 20 or more and no cavitation, or with any non-laminar ratio when
        ' pressure data is missing.
        ListBox1.Items.Add("Поток турбулентный")
        Kv_turb = CDbl(Qrab.Text) * Sqrt(CDbl(СИ_Плотность_нормальная.Text) * 0.001 / CDbl(dP.Text))

        d_predpologaemoe = d_usl.Text
        ListBox1.Items.Add("Kv_turb=" & Kv_turb)
        ListBox1.Items.Add("d_predpologaemoe=" & d_predpologaemoe)
        Do
            ListBox1.Items.Add("d_predpologaemoe=" & d_predpologaemoe)
            Fp = 1 / Sqrt(1 + (0.5 * (1 - (d_predpologaemoe / CDbl(D1.Text)) ^ 2) ^ 2 + 0.5 * (1 - (d_predpologaemoe / CDbl(D2.Text)) ^ 2) ^ 2 - (d_predpologaemoe / CDbl(D1.Text)) ^ 4 + (d_predpologaemoe / CDbl(D2.Text)) ^ 4) * Kv_turb ^ 2 / (0.0016 * d_predpologaemoe ^ 4))
            ListBox1.Items.Add("Fp=" & Fp)
            Kv_turb = CDbl(Qrab.Text) / Fp * Sqrt(CDbl(СИ_Плотность_нормальная.Text) * 0.001 / CDbl(dP.Text))
            ListBox1.Items.Add("Kv_turb=" & Kv_turb)
            Kv_turb = Kv_turb * CDbl(Kz.Text)
            ListBox1.Items.Add("Kv_turb*1.2=" & Kv_turb)
            ' Stops the search before the table lookup once Kv with margin exceeds 4000.
            If Kv_turb > 4000 Then
                MsgBox("Ошибка Kv больше 4000")
                GoTo L2
            End If
            Kv_tablich = tablich_kvu(Kv_turb)
            ListBox1.Items.Add("Kv_tablich=" & Kv_tablich)
            d_rashchet = Sqrt(Kv_tablich / CDbl(Kvusl_d2.Text))
            d_tablich = tablich_du(d_rashchet)
            ListBox1.Items.Add("d_rashchet=" & d_rashchet)
            ListBox1.Items.Add("d_tablich=" & d_tablich)
            discr = 0
            If d_predpologaemoe >= d_tablich Then
                discr = -1
            Else
                d_predpologaemoe = tablich_du(d_predpologaemoe + 0.000001)
            End If
            ' A zero trial would make Fp divide by zero on the next pass, so the search stops with
            ' a note.
            If d_predpologaemoe = 0 Then
                rez_prim.Text = "Ошибка расчета. Выберите другой диаметр."
                GoTo L2
            End If
            ListBox1.Items.Add("цикл-------")
        Loop While Not discr
        rez_techenie.Text = "Турбулентный поток"
        rez_techenie.ForeColor = Color.Green
        d_usl.Text = d_predpologaemoe
        rez_Kv_rasch.Text = Math.Round(Kv_turb / CDbl(Kz.Text), 5)
        rez_Kv_prin.Text = Kv_tablich
L1:     'обработка ошибок
        ' Err.Number is nonzero only when On Error caught a fault. Normal ends and the GoTo L1
        ' exits arrive here with no message.
        If Err.Number > 0 Then
            MsgBox(Err.Description)
        End If
L2:     'выход из процедуры
        gotov = gotov_old
    End Sub

End Class
