' Sizes a control valve for a liquid and picks the pipe diameters before and after it, reading
' every input from the form's text boxes and writing results to other boxes and to the ListBox1
' log. The valve routine first computes a turbulent and a laminar flow coefficient from working
' flow, pressure drop, density and viscosity. Their ratio selects laminar, transitional,
' turbulent, flashing or cavitation handling, and the chosen Kv is turned into a size that passes
' through tablich_du and then load_du. The pipe routine derives each diameter from flow and an
' allowed velocity chosen by medium, water temperature or gas pressure. Numeric boxes are read
' with CDbl, so blank or non-numeric text where a number is expected raises a conversion error.
Partial Public Class Form_KV

    '======================================================================================
    '                                    Расчет пропускной способности для жидкостей при различных диаметрах
    '======================================================================================
    Public Sub raschet_jidkost_diametry()

        Dim Kv_per, Kv_turb, Kv_vsk, Kv_lam As Double
        Dim new_du As Double

        Dim Fr, Kvt_na_Kvl As Double
        Dim vyazkost As Double


        'Вычисление динамической вязкости
        vyazkost = преобразовать_динамическую_вязкость_из_Па_с(СИ_Динамическая_вязкость.Text, "cP")

        'Вычисление перепада давления на клапане
        dP.Text = CDbl(P1_si.Text) - CDbl(P2_si.Text)

        'Расчет Kv для турбулентного течения
        Kv_turb = CDbl(Qrab.Text) * Math.Sqrt(CDbl(СИ_Плотность_нормальная.Text) * 0.001 / CDbl(dP.Text))
        ' Laminar coefficient: flow times viscosity in cP, over 217 times the pressure drop,
        ' raised to 2/3 and divided by the factor in Fs1; the turbulent one above scales density
        ' by 0.001 before dividing by the drop.
        Kv_lam = ((CDbl(Qrab.Text) * vyazkost) / (217 * CDbl(dP.Text))) ^ (2 / 3) / CDbl(Fs1.Text)
        'Расчет отношения Kvturb/Kvlam
        Kvt_na_Kvl = Kv_turb / Kv_lam

        ListBox1.Items.Add("FpKv_turb=" & Math.Round(Kv_turb, 5))
        ListBox1.Items.Add("FpKv_lam=" & Math.Round(Kv_lam, 5))
        ListBox1.Items.Add("Kvt_na_Kvl=" & Math.Round(Kvt_na_Kvl, 5))


        ' A ratio of 0.46 or less, the boundary included, jumps straight to laminar sizing and
        ' skips every pressure check below.
        If Kvt_na_Kvl <= 0.46 Then GoTo laminarnoe_techenie

        '------------------------------------------------------------------------------------------------------
turbylentnoe_techenie:
        'Расчет пропускной способности клапана при кавитации-вскипании, турбулентном потоке
        If Pnp.Text = "" OrElse CDbl(Pnp.Text) = 0 OrElse Pkr.Text = "" OrElse CDbl(Pkr.Text) = 0 Then
            ' With either pressure blank or zero, the message is set and control falls to the
            ' plain turbulent sizing after this If, so the transitional and flashing branches are
            ' reached only when both pressures are given.
            rez_prim.Text = "Из-за отсутствия данных о критическом давлении и давления насыщенных паров произведен расчет для турбулентного потока."
        Else

            ' The ratio is stored rounded to 10 decimals, and the polynomial on the next line
            ' reads it back from this box.
            Pnp_Pkr.Text = Math.Round(CDbl(Pnp.Text) / CDbl(Pkr.Text), 10)
            ' Sixth-degree polynomial in the pressure ratio: a ratio of 0 gives 0.9468 and a ratio
            ' of 1 gives about 0.691; the text in Pnp_Pkr is implicitly converted for each power.
            Ff.Text = 8.0028 * Pnp_Pkr.Text ^ 6 - 27.562 * Pnp_Pkr.Text ^ 5 + 36.585 * Pnp_Pkr.Text ^ 4 - 23.829 * Pnp_Pkr.Text ^ 3 + 8.0603 * Pnp_Pkr.Text ^ 2 - 1.513 * Pnp_Pkr.Text + 0.9468
            ' Critical drop is Fl squared times (P1 minus Ff times Pnp); the flashing branch below
            ' reuses the same expression as its effective drop.
            dPkr.Text = CDbl(Fl.Text) * CDbl(Fl.Text) * (CDbl(P1_si.Text) - CDbl(Ff.Text) * CDbl(Pnp.Text))

            ' Both bounds are strict: 0.46 itself already went to laminar, and 20 belongs to the
            ' next block.
            If Kvt_na_Kvl > 0.46 And Kvt_na_Kvl < 20 Then
                '------------------------------------------------------------------------------------------------------
переходное_течение:
                'Расчет Kv для переходного течения
                ListBox1.Items.Add("Переходное течение----------------------------")
                ' Correction factor from a sixth-degree polynomial in the ratio; at a ratio of 1
                ' it is about 0.656, so the transitional Kv comes out about 1.52 times the
                ' turbulent one.
                Fr = -0.00000089157207181119 * Kvt_na_Kvl ^ 6 + 0.0000596526716580911 * Kvt_na_Kvl ^ 5 - 0.00155850917978846 * Kvt_na_Kvl ^ 4 + 0.0200999811341252 * Kvt_na_Kvl ^ 3 - 0.133465877192818 * Kvt_na_Kvl ^ 2 + 0.437877463987867 * Kvt_na_Kvl + 0.332713002364418
                ListBox1.Items.Add("Fr=" & Fr)
                Kv_per = (CDbl(Qrab.Text) * Math.Sqrt(CDbl(СИ_Плотность_нормальная.Text) * 0.001 / CDbl(dP.Text))) / Fr
                ' Kv is treated as Kvusl_d2 times the size squared, so the size is the square root
                ' of Kv over Kvusl_d2; Kv 40 with Kvusl_d2 0.1 gives 20 before tablich_du.
                new_du = Math.Sqrt(Kv_per / CDbl(Kvusl_d2.Text))
                new_du = tablich_du(new_du)
                ListBox1.Items.Add("Kv_per=" & Kv_per)
                ListBox1.Items.Add("d_predpologaemoe=" & new_du)

                ' load_du receives the table size, then the result boxes are filled and the
                ' accepted Kv box is reset to 0, as in every branch that ends with a size.
                load_du(new_du)
                rez_techenie.Text = "Переходное течение"
                rez_techenie.ForeColor = Color.Orange
                rez_d_rasch.Text = new_du
                rez_Kv_rasch.Text = Math.Round(Kv_per, 5)
                rez_Kv_prin.Text = 0
                Exit Sub

            End If

            '---------------------------------------------------------------------------------
            If Kvt_na_Kvl >= 20 Then
                ListBox1.Items.Add("Турбулентный или кавитация-вскипание----------------------------")
                ' With a zero Kc the sizing stops at this message.
                If CDbl(Kc.Text) = 0 Then
                    rez_prim.Text = "Расчет с данным типом клапана при данных условиях невозможен"
                    Exit Sub
                End If

                ' Cavitation onset test: the drop exceeds Kc times (P1 minus Pnp). If it fails,
                ' control leaves both Ifs and uses the plain turbulent sizing.
                If CDbl(dP.Text) > CDbl(Kc.Text) * (CDbl(P1_si.Text) - CDbl(Pnp.Text)) Then
                    ListBox1.Items.Add("кавитация или вскипание")

                    ' Past the critical drop the flow is handled as flashing; otherwise it is
                    ' cavitation, which produces no size.
                    If CDbl(dP.Text) > CDbl(dPkr.Text) Then
                        ListBox1.Items.Add("Область вскипания----------------------------")
                        'Область вскипания ( вскипание )
                        If (CDbl(P1_si.Text) - CDbl(Ff.Text) * CDbl(Pnp.Text)) < 0 Then
                            ' Guard for the square root below: a negative effective drop stops
                            ' with a message box and leaves the result boxes as they were.
                            MsgBox("Ошибка вычисления Kv вскипания: корень квадратный из отрицательного числа")
                            Exit Sub
                        End If
                        ' The critical-drop expression replaces dP under the root, so the flashing
                        ' Kv depends on P1, Pnp, Ff and Fl rather than on P2.
                        Kv_vsk = CDbl(Qrab.Text) * Math.Sqrt(CDbl(СИ_Плотность_нормальная.Text) * 0.001 / (CDbl(Fl.Text) * CDbl(Fl.Text) * (CDbl(P1_si.Text) - CDbl(Ff.Text) * CDbl(Pnp.Text))))
                        new_du = Math.Sqrt(Kv_vsk / CDbl(Kvusl_d2.Text))
                        new_du = tablich_du(new_du)

                        ListBox1.Items.Add("Kv_vsk=" & Kv_vsk)
                        ListBox1.Items.Add("d_predpologaemoe=" & new_du)

                        load_du(new_du)
                        rez_techenie.Text = "Область вскипания"
                        rez_techenie.ForeColor = Color.Red
                        rez_d_rasch.Text = new_du
                        rez_Kv_rasch.Text = Math.Round(Kv_vsk, 5)
                        rez_Kv_prin.Text = 0
                        Exit Sub
                    Else
                        ' Cavitation shows the regime in red and zeroes the diameter and Kv
                        ' results without calling tablich_du or load_du.
                        ListBox1.Items.Add("Область кавитации - Конец")
                        ' область кавитации - конец
                        rez_techenie.Text = "Область кавитации"
                        rez_techenie.ForeColor = Color.Red
                        rez_prim.Text = "Критический режим не может быть определен. Отсутствуют необходимые параметры среды. "
                        rez_d_rasch.Text = 0
                        rez_Kv_rasch.Text = 0
                        rez_Kv_prin.Text = 0
                        Exit Sub

                    End If
                End If

            End If
        End If

        '------------------------------------------------------------------------------------------------------
        'Подбор нового диаметра через пропускную способность
        ListBox1.Items.Add("Турбулентный поток")
        ' Reached for any ratio above 0.46 that no branch above has ended: missing pressures, or a
        ' drop at or below the cavitation limit.
        Kv_turb = CDbl(Qrab.Text) * Math.Sqrt(CDbl(СИ_Плотность_нормальная.Text) * 0.001 / CDbl(dP.Text))

        new_du = Math.Sqrt(Kv_turb / CDbl(Kvusl_d2.Text))
        new_du = tablich_du(new_du)

        ListBox1.Items.Add("Kv_turb=" & Kv_turb)
        ListBox1.Items.Add("d_predpologaemoe = " & new_du)

        load_du(new_du)
        rez_techenie.Text = "Турбулентный поток"
        rez_techenie.ForeColor = Color.Green
        rez_d_rasch.Text = new_du
        ' Unlike the other branches, the turbulent Kv is written unrounded.
        rez_Kv_rasch.Text = Kv_turb
        rez_Kv_prin.Text = 0
        ' This exit keeps the laminar block from running here; that block is entered only through
        ' the GoTo.
        Exit Sub

        'Расчёт для ламинарного течения
        '------------------------------
laminarnoe_techenie:
        ListBox1.Items.Add("Ламинарное течение----------------------------")
        ' Same laminar formula as at the top; dP.Text has not changed since then.
        Kv_lam = ((CDbl(Qrab.Text) * vyazkost) / (217 * CDbl(dP.Text))) ^ (2 / 3) / CDbl(Fs1.Text)

        new_du = Math.Sqrt(Kv_lam / CDbl(Kvusl_d2.Text))
        new_du = tablich_du(new_du)

        ListBox1.Items.Add("Kv_lam=" & Kv_lam)
        ListBox1.Items.Add("d_predpologaemoe=" & new_du)

        load_du(new_du)
        rez_techenie.Text = "Ламинарное течение"
        rez_techenie.ForeColor = Color.Orange
        rez_d_rasch.Text = new_du
        rez_Kv_rasch.Text = Math.Round(Kv_lam, 5)
        rez_Kv_prin.Text = 0

    End Sub
    '======================================================================================
    '                                    Подбор диаметра трубопровода по формуле
    '======================================================================================
    Public Sub подобрать_ду_от_скорости_по_формуле()
        Dim t As Double
        ' Declared as Object, so a side that no branch sets stays Nothing; the comparisons with
        ' 200 below rely on late binding.
        Dim new_D1, new_D2 As Object

        ' Для подбора ДУ по скорости для любых сред коэф Kvusl = 15.7 * D^2     Q = V * S
        ' D = корень (4*Q/(Пи*V2)), где D - диаметр ДУ, Q - расход, V - допустимая скорость, рекомендуемая в кач-ве ограничения принять.


        If sreda.Text = "Насыщенный водяной пар" Then
            ' Each side is sized only when its velocity box holds a number, but that number is
            ' never used; the allowed velocity is a constant per medium.
            If IsNumeric(СИ_Скорость_потока_до_регулятора.Text) Then
                ' Diameter in metres is the square root of 4Q over 3.14 times V. With Q 0.05 m3/s
                ' and V 40 this is about 0.0399 m, so 39.9 mm before tablich_du.
                new_D1 = Math.Sqrt((4 * CDbl(Qrab_m3_s.Text)) / (3.14 * 40)) * 1000 'm в мм
                new_D1 = tablich_du(new_D1)

                ' Below 200 the first result stands. Otherwise the size is recomputed for 70 and
                ' raised to 200 if it drops below: Q 2 gives 252.4 mm at 40, 190.8 mm at 70, then
                ' 200.
                If new_D1 < 200 Then
                Else
                    new_D1 = Math.Sqrt((4 * CDbl(Qrab_m3_s.Text)) / (3.14 * 70)) * 1000 'm в мм
                    If new_D1 < 200 Then new_D1 = 200
                    new_D1 = tablich_du(new_D1)
                End If
            End If

            ' The outlet side repeats the inlet steps with Qrab2_m3_s.
            If IsNumeric(СИ_Скорость_потока_после_регулятора.Text) Then
                new_D2 = Math.Sqrt((4 * CDbl(Qrab2_m3_s.Text)) / (3.14 * 40)) * 1000 'm в мм
                new_D2 = tablich_du(new_D2)

                If new_D2 < 200 Then
                Else
                    new_D2 = Math.Sqrt((4 * CDbl(Qrab2_m3_s.Text)) / (3.14 * 70)) * 1000 'm в мм
                    If new_D2 < 200 Then new_D2 = 200
                    new_D2 = tablich_du(new_D2)
                End If
            End If

            ' The jump lands on the label just below, so the water, fuel oil and gas blocks still
            ' run, each gated by its own condition.
            GoTo vyxod_from_raschet_predel
        End If

        '----------------------------------------------------------------------
        If sreda.Text = "Перегретый водяной пар" Then
            ' Superheated steam uses 30 and 60 with the same 200 mm switch.
            If IsNumeric(СИ_Скорость_потока_до_регулятора.Text) Then
                new_D1 = Math.Sqrt((4 * CDbl(Qrab_m3_s.Text)) / (3.14 * 30)) * 1000 'm в мм
                new_D1 = tablich_du(new_D1)

                If new_D1 < 200 Then
                Else
                    new_D1 = Math.Sqrt((4 * CDbl(Qrab_m3_s.Text)) / (3.14 * 60)) * 1000 'm в мм
                    If new_D1 < 200 Then new_D1 = 200
                    new_D1 = tablich_du(new_D1)
                End If
            End If

            If IsNumeric(СИ_Скорость_потока_после_регулятора.Text) Then
                new_D2 = Math.Sqrt((4 * CDbl(Qrab2_m3_s.Text)) / (3.14 * 30)) * 1000 'm в мм
                new_D2 = tablich_du(new_D2)

                If new_D2 < 200 Then
                Else
                    new_D2 = Math.Sqrt((4 * CDbl(Qrab2_m3_s.Text)) / (3.14 * 60)) * 1000 'm в мм
                    If new_D2 < 200 Then new_D2 = 200
                    new_D2 = tablich_du(new_D2)
                End If
            End If
            GoTo vyxod_from_raschet_predel
        End If

vyxod_from_raschet_predel:
        t = CDbl(tk.Text) - 273.15 ' Температура в целях подбора диаметра переводится из К в С

        If sreda.Text = "Вода (H2O)" Then
            If IsNumeric(СИ_Скорость_потока_до_регулятора.Text) Then
                ' Upper bounds are inclusive: up to 10 °C uses 4, above 10 to 50 uses 3, above 50
                ' to 70 uses 2.5, and above 70 uses 2; 333.15 K gives 60 °C and so 2.5.
                If t <= 10 Then
                    new_D1 = Math.Sqrt((4 * CDbl(Qrab_m3_s.Text)) / (3.14 * 4)) * 1000 'm в мм
                    new_D1 = tablich_du(new_D1)
                End If

                If 10 < t And t <= 50 Then
                    new_D1 = Math.Sqrt((4 * CDbl(Qrab_m3_s.Text)) / (3.14 * 3)) * 1000 'm в мм
                    new_D1 = tablich_du(new_D1)
                End If

                If 50 < t And t <= 70 Then
                    new_D1 = Math.Sqrt((4 * CDbl(Qrab_m3_s.Text)) / (3.14 * 2.5)) * 1000 'm в мм
                    new_D1 = tablich_du(new_D1)
                End If

                If t > 70 Then
                    new_D1 = Math.Sqrt((4 * CDbl(Qrab_m3_s.Text)) / (3.14 * 2)) * 1000 'm в мм
                    new_D1 = tablich_du(new_D1)
                End If
            End If

            If IsNumeric(СИ_Скорость_потока_после_регулятора.Text) Then
                If t <= 10 Then
                    new_D2 = Math.Sqrt((4 * CDbl(Qrab2_m3_s.Text)) / (3.14 * 4)) * 1000 'm в мм
                    new_D2 = tablich_du(new_D2)
                End If

                If 10 < t And t <= 50 Then
                    new_D2 = Math.Sqrt((4 * CDbl(Qrab2_m3_s.Text)) / (3.14 * 3)) * 1000 'm в мм
                    new_D2 = tablich_du(new_D2)
                End If

                If 50 < t And t <= 70 Then
                    new_D2 = Math.Sqrt((4 * CDbl(Qrab2_m3_s.Text)) / (3.14 * 2.5)) * 1000 'm в мм
                    new_D2 = tablich_du(new_D2)
                End If

                If t > 70 Then
                    new_D2 = Math.Sqrt((4 * CDbl(Qrab2_m3_s.Text)) / (3.14 * 2)) * 1000 'm в мм
                    new_D2 = tablich_du(new_D2)
                End If
            End If
        End If
        '=============================================================================================================================
        If sreda.Text = "Мазут М-40" Then
            If IsNumeric(СИ_Скорость_потока_до_регулятора.Text) Then
                ' This medium uses a single velocity of 0.6 on both sides.
                new_D1 = Math.Sqrt((4 * CDbl(Qrab_m3_s.Text)) / (3.14 * 0.6)) * 1000 'm в мм
                new_D1 = tablich_du(new_D1)
            End If

            If IsNumeric(СИ_Скорость_потока_после_регулятора.Text) Then
                new_D2 = Math.Sqrt((4 * CDbl(Qrab2_m3_s.Text)) / (3.14 * 0.6)) * 1000 'm в мм
                new_D2 = tablich_du(new_D2)
            End If
        End If

        '=============================================================================================================================
        If sreda_sost.Text = "Газ" Then
            ' Gas is chosen by the state box, not the medium box, and this block runs last, so its
            ' values replace any set above in the same call.
            If IsNumeric(СИ_Скорость_потока_до_регулятора.Text) Then
                ' Inlet pressure bands: up to 5000 uses 7, above 5000 to 300000 uses 15, and above
                ' that 25; the outlet side applies the same bands to the outlet pressure.
                If CDbl(СИ_Давление_на_входе.Text) <= 5000 Then
                    new_D1 = Math.Sqrt((4 * CDbl(Qrab_m3_s.Text)) / (3.14 * 7)) * 1000 'm в мм
                    new_D1 = tablich_du(new_D1)
                End If

                If 5000 < CDbl(СИ_Давление_на_входе.Text) And CDbl(СИ_Давление_на_входе.Text) <= 300000 Then
                    new_D1 = Math.Sqrt((4 * CDbl(Qrab_m3_s.Text)) / (3.14 * 15)) * 1000 'm в мм
                    new_D1 = tablich_du(new_D1)
                End If

                If CDbl(СИ_Давление_на_входе.Text) > 300000 Then
                    new_D1 = Math.Sqrt((4 * CDbl(Qrab_m3_s.Text)) / (3.14 * 25)) * 1000 'm в мм
                    new_D1 = tablich_du(new_D1)
                End If
            End If

            If IsNumeric(СИ_Скорость_потока_после_регулятора.Text) Then
                If CDbl(СИ_Давление_на_выходе.Text) <= 5000 Then
                    new_D2 = Math.Sqrt((4 * CDbl(Qrab2_m3_s.Text)) / (3.14 * 7)) * 1000 'm в мм
                    new_D2 = tablich_du(new_D2)
                End If

                If 5000 < CDbl(СИ_Давление_на_выходе.Text) And CDbl(СИ_Давление_на_выходе.Text) <= 300000 Then
                    new_D2 = Math.Sqrt((4 * CDbl(Qrab2_m3_s.Text)) / (3.14 * 15)) * 1000 'm в мм
                    new_D2 = tablich_du(new_D2)
                End If

                If CDbl(СИ_Давление_на_выходе.Text) > 300000 Then
                    new_D2 = Math.Sqrt((4 * CDbl(Qrab2_m3_s.Text)) / (3.14 * 25)) * 1000 'm в мм
                    new_D2 = tablich_du(new_D2)
                End If
            End If
        End If

        ' A side whose velocity box was not numeric, or whose medium matched no block, writes
        ' Nothing into its box.
        D1.Text = new_D1
        D2.Text = new_D2

    End Sub

    ''' <summary>
    ''' Left empty; the handler below is also bound to SelectedIndexChanged.
    ''' </summary>
    Private Sub sreda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles sreda.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Bound to both the text and the index events, so one selection may run sreda_Change more than
    ''' once.
    ''' </summary>
    Private Sub sreda_TextChanged(sender As Object, e As EventArgs) Handles sreda.TextChanged, sreda.SelectedIndexChanged
        sreda_Change()
    End Sub

End Class
