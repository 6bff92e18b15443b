' Sizes a valve for gas flow from values typed into the form. It first computes the relative drop
' x and an expansion factor e, then takes the choked branch or the non-critical one, where the
' ratio of turbulent to laminar Kv picks a laminar, turbulent or transitional formula. Each branch
' estimates Kv, turns it into a provisional diameter through Kvusl_d2 and tablich_du, then loops:
' it recalculates Fp and Xtr for that diameter, applies the Kz margin, matches the Kv with
' tablich_kvu and stops once the provisional diameter reaches the one that Kv implies. Branches
' jump to each other with GoTo when the corrected Xtr changes whether the flow is choked, every
' step is logged to ListBox1, and the result fields are written at label 75.
Partial Public Class Form_KV

    Public Sub raschet_gaz()
        Dim d_predp
        Dim Kv_raschet
        Dim d_itog_raschet
        Dim Xtr As Object
        Dim e As Object
        Dim Fa As Object
        Dim Fp As Object
        Dim Fr As Object
        Dim Kv_turb
        Dim Kv_laminar
        Dim kv_razdel
        Dim Kv_tablich
        Dim d_tablich
        Dim x
        Dim vyazkost As Object
        ' The viscosity is converted with the "cP" unit argument and is used only by the laminar
        ' Kv formulas.
        vyazkost = преобразовать_динамическую_вязкость_из_Па_с(СИ_Динамическая_вязкость.Text, "cP")
        ' Relative pressure drop. Example: P1=10 and P2=7 give x=0.3. CDbl throws on empty or
        ' non-numeric text.
        x = (CDbl(P1_si.Text) - CDbl(P2_si.Text)) / CDbl(P1_si.Text)
        ' Example: a=1.4 gives Fa=1, and a=1.3 gives about 0.929.
        Fa = CDbl(a.Text) / 1.4
        ' Xtr starts as the text of Xt and is coerced by late binding in later arithmetic. The
        ' loops overwrite it, and the corrected value carries over when control jumps between
        ' branches.
        Xtr = Xt.Text
        ' Expansion factor. Example: x=0.3, Fa=1 and Xtr=0.7 give e=1-0.3/2.1=0.857. At x=Fa*Xtr
        ' the formula gives 0.667, so 0.67 acts as its floor at the choked limit.
        e = 1 - x / (3 * Fa * Xtr)
        If e < 0.67 Then
            e = 0.67
        End If
        ListBox1.Items.Add("x=" & x)
        ListBox1.Items.Add("Fa=" & Fa)
        ListBox1.Items.Add("Xtr=" & Xtr)
        ListBox1.Items.Add("e=" & e)

        ' A drop ratio above Fa*Xtr is choked flow. Anything else goes to the non-critical part at
        ' label 73.
        If Not x > Fa * Xtr Then
            GoTo 73
        End If
71:
        ListBox1.Items.Add("Критическое течение")
        ' In choked flow, Fa*Xtr takes the place of x under the root, because a larger drop adds
        ' no flow.
        Kv_raschet = Qrab.Text / (31.6 * e * Math.Sqrt(Fa * Xtr * P1_si.Text * СИ_Плотность_рабочая1.Text))
        ListBox1.Items.Add("Kv_raschet=" & Kv_raschet)
        ' Example: Kv_raschet=16 and Kvusl_d2=1600 give d_predp=0.1.
        d_predp = Math.Sqrt(Kv_raschet / Kvusl_d2.Text)
        ListBox1.Items.Add("d_predp=" & d_predp)
        ' The diameter that tablich_du returns becomes the starting size for the refinement loop.
        d_predp = tablich_du(d_predp)
        ListBox1.Items.Add("d_predp=" & d_predp)
        Do
            ' Fp depends on the current diameter, the pipe diameters D1 and D2 and the current Kv.
            ' When d_predp equals both D1 and D2, every ratio term cancels and Fp=1.
            Fp = 1 / Math.Sqrt(1 + (0.5 * (1 - (d_predp / D1.Text) ^ 2) ^ 2 + 0.5 * (1 - (d_predp / D2.Text) ^ 2) ^ 2 - (d_predp / D1.Text) ^ 4 + (d_predp / D2.Text) ^ 4) * Kv_raschet ^ 2 / (0.0016 * d_predp ^ 4))
            ListBox1.Items.Add("Fp=" & Fp)
            ' The correction starts from the Xtr of the previous pass, not from the value in Xt.
            ' Example: with d_predp=D1 the inner bracket is 0, so Xtr only changes by the 1/Fp^2
            ' factor.
            Xtr = Xtr / Fp ^ 2 * (1 + Xtr * (0.5 * (1 - (d_predp / D1.Text) ^ 2) ^ 2 + 1 - (d_predp / D1.Text) ^ 4) / 0.00241 * (Kv_raschet / d_predp ^ 2) ^ 2) ^ (-1)
            ListBox1.Items.Add("Xtr=" & Xtr)

            ' If the correction lifts Fa*Xtr to x or above, the flow is no longer choked, and
            ' control leaves the loop for the non-critical part.
            If x > Fa * Xtr Then
                e = 1 - x / (3 * Fa * Xtr)
                If e < 0.67 Then
                    e = 0.67
                End If
                ListBox1.Items.Add("e=" & e)
                Kv_raschet = Qrab.Text / (31.6 * e * Fp * Math.Sqrt(Fa * Xtr * P1_si.Text * СИ_Плотность_рабочая1.Text))
                ListBox1.Items.Add("Kv_raschet=" & Kv_raschet)
                Kv_raschet = Kv_raschet * Kz.Text
                ListBox1.Items.Add("Kv_raschet=" & Kv_raschet)
                Kv_tablich = tablich_kvu(Kv_raschet)
                ListBox1.Items.Add("Kv_tablich=" & Kv_tablich)
                ' The final diameter comes from the matched Kv, not from the raw Kv.
                d_itog_raschet = Math.Sqrt(Kv_tablich / Kvusl_d2.Text)
                ListBox1.Items.Add("d_raschet=" & d_itog_raschet)
                d_tablich = tablich_du(d_itog_raschet)
                ListBox1.Items.Add("d_tablich=" & d_tablich)

                ' The loop ends once the provisional diameter is at least the diameter that the
                ' matched Kv requires.
                If d_predp >= d_tablich Then
                    ListBox1.Items.Add("Расчет выполнен")
                    rez_techenie.Text = "Критическое течение"
                    rez_techenie.ForeColor = Color.Red
                    ' A finished choked calculation skips every non-critical block and goes
                    ' straight to writing the results.
                    GoTo 75
                End If
                ' The diameter is nudged by 0.000001 before tablich_du so that the next pass does
                ' not use the same input, and the loop runs again with the returned size.
                d_predp = tablich_du(d_predp + 0.000001)
            Else
                Exit Do
            End If
        Loop

73:
        ListBox1.Items.Add("Не критическое течение")
        ' The turbulent form uses the relative drop x, while the laminar form below uses the
        ' absolute drop P1-P2 and the viscosity.
        Kv_turb = Qrab.Text / (31.6 * e * Math.Sqrt(x * P1_si.Text * СИ_Плотность_рабочая1.Text))
        Kv_laminar = ((Qrab.Text * vyazkost) / (217 * (CDbl(P1_si.Text) - CDbl(P2_si.Text)))) ^ (2 / 3) / (e * Fs1.Text)
        ListBox1.Items.Add("Kv_turb=" & Kv_turb)
        ListBox1.Items.Add("Kv_lam=" & Kv_laminar)
        ' Example: Kv_turb=2 and Kv_laminar=10 give 0.2, which selects the laminar block.
        kv_razdel = Kv_turb / Kv_laminar
        ListBox1.Items.Add("Kv_turb_na_Kv_lam=" & kv_razdel)

        ' The three regime tests below are separate Ifs, not ElseIf. A ratio of exactly 0.46 or 20
        ' matches none of them, and control goes straight to label 75.
        If kv_razdel < 0.46 Then
            ListBox1.Items.Add("Ламинарный поток")
            ' This is the same expression as Kv_laminar, evaluated again as the starting Kv.
            Kv_raschet = ((Qrab.Text * vyazkost) / (217 * (CDbl(P1_si.Text) - CDbl(P2_si.Text)))) ^ (2 / 3) / (e * Fs1.Text)
            ListBox1.Items.Add("Kv_raschet=" & Kv_raschet)
            d_predp = Math.Sqrt(Kv_raschet / Kvusl_d2.Text)
            ListBox1.Items.Add("d_predp=" & d_predp)
            d_predp = tablich_du(d_predp)
            ListBox1.Items.Add("d_predp=" & d_predp)
            Do
                Fp = 1 / Math.Sqrt(1 + (0.5 * (1 - (d_predp / D1.Text) ^ 2) ^ 2 + 0.5 * (1 - (d_predp / D2.Text) ^ 2) ^ 2 - (d_predp / D1.Text) ^ 4 + (d_predp / D2.Text) ^ 4) * Kv_raschet ^ 2 / (0.0016 * d_predp ^ 4))
                ListBox1.Items.Add("Fp=" & Fp)
                Xtr = Xtr / Fp ^ 2 * (1 + Xtr * (0.5 * (1 - (d_predp / D1.Text) ^ 2) ^ 2 + 1 - (d_predp / D1.Text) ^ 4) / 0.00241 * (Kv_raschet / d_predp ^ 2) ^ 2) ^ (-1)
                ListBox1.Items.Add("Xtr=" & Xtr)

                ' The test is the reverse of the choked loop: Fa*Xtr must stay above x. Equality
                ' also falls to the Else branch.
                If x < Fa * Xtr Then
                    e = 1 - x / (3 * Fa * Xtr)
                    If e < 0.67 Then
                        e = 0.67
                    End If
                    ListBox1.Items.Add("e=" & e)
                    ' Fp divides the laminar Kv directly, in the same way Fs1 and e do.
                    Kv_raschet = ((Qrab.Text * vyazkost) / (217 * (CDbl(P1_si.Text) - CDbl(P2_si.Text)))) ^ (2 / 3) / (e * Fp * Fs1.Text)
                    ListBox1.Items.Add("Kv_raschet=" & Kv_raschet)
                    Kv_raschet = Kv_raschet * Kz.Text
                    ListBox1.Items.Add("Kv_raschet=" & Kv_raschet)
                    Kv_tablich = tablich_kvu(Kv_raschet)
                    ListBox1.Items.Add("Kv_tablich=" & Kv_tablich)
                    d_itog_raschet = Math.Sqrt(Kv_tablich / Kvusl_d2.Text)
                    ListBox1.Items.Add("d_raschet=" & d_itog_raschet)
                    d_tablich = tablich_du(d_itog_raschet)
                    ListBox1.Items.Add("d_tablich=" & d_tablich)

                    If d_predp >= d_tablich Then
                        ListBox1.Items.Add("Расчет выполнен")
                        rez_techenie.Text = "Ламинарный поток"
                        rez_techenie.ForeColor = Color.Orange
                        ' Exit Do falls through to the turbulent and transitional tests, which
                        ' fail for a ratio below 0.46, so control reaches label 75.
                        Exit Do
                    End If
                    d_predp = tablich_du(d_predp + 0.000001)
                Else
                    ' The jump re-enters the choked section, which recomputes Kv from scratch but
                    ' keeps the Xtr and e last computed here.
                    GoTo 71
                End If
            Loop
        End If

        If kv_razdel > 20 Then
            ListBox1.Items.Add("Турбулентный поток")
            ' This is the same expression as Kv_turb.
            Kv_raschet = Qrab.Text / (31.6 * e * Math.Sqrt(x * P1_si.Text * СИ_Плотность_рабочая1.Text))
            ListBox1.Items.Add("Kv_raschet=" & Kv_raschet)
            d_predp = Math.Sqrt(Kv_raschet / Kvusl_d2.Text)
            ListBox1.Items.Add("d_predp=" & d_predp)
            d_predp = tablich_du(d_predp)
            ListBox1.Items.Add("d_predp=" & d_predp)
            Do
                Fp = 1 / Math.Sqrt(1 + (0.5 * (1 - (d_predp / D1.Text) ^ 2) ^ 2 + 0.5 * (1 - (d_predp / D2.Text) ^ 2) ^ 2 - (d_predp / D1.Text) ^ 4 + (d_predp / D2.Text) ^ 4) * Kv_raschet ^ 2 / (0.0016 * d_predp ^ 4))
                ListBox1.Items.Add("Fp=" & Fp)
                Xtr = Xtr / Fp ^ 2 * (1 + Xtr * (0.5 * (1 - (d_predp / D1.Text) ^ 2) ^ 2 + 1 - (d_predp / D1.Text) ^ 4) / 0.00241 * (Kv_raschet / d_predp ^ 2) ^ 2) ^ (-1)
                ListBox1.Items.Add("Xtr=" & Xtr)

                If x < Fa * Xtr Then
                    e = 1 - x / (3 * Fa * Xtr)
                    If e < 0.67 Then
                        e = 0.67
                    End If
                    ListBox1.Items.Add("e=" & e)
                    Kv_raschet = Qrab.Text / (31.6 * e * Fp * Math.Sqrt(x * P1_si.Text * СИ_Плотность_рабочая1.Text))
                    ListBox1.Items.Add("Kv_raschet=" & Kv_raschet)
                    Kv_raschet = Kv_raschet * Kz.Text
                    ListBox1.Items.Add("Kv_raschet=" & Kv_raschet)
                    Kv_tablich = tablich_kvu(Kv_raschet)
                    ListBox1.Items.Add("Kv_tablich=" & Kv_tablich)
                    d_itog_raschet = Math.Sqrt(Kv_tablich / Kvusl_d2.Text)
                    ListBox1.Items.Add("d_raschet=" & d_itog_raschet)
                    d_tablich = tablich_du(d_itog_raschet)
                    ListBox1.Items.Add("d_tablich=" & d_tablich)

                    If d_predp >= d_tablich Then
                        ListBox1.Items.Add("Расчет выполнен")
                        rez_techenie.Text = "Турбулентный поток"
                        rez_techenie.ForeColor = Color.Green
                        Exit Do
                    End If
                    d_predp = tablich_du(d_predp + 0.000001)
                Else
                    ' The corrected Xtr no longer exceeds x/Fa, so the choked calculation takes
                    ' over.
                    GoTo 71
                End If
            Loop
        End If

        If 0.46 < kv_razdel And kv_razdel < 20 Then
            ListBox1.Items.Add("Переходной режим")
            ' Fr is a sixth-degree polynomial in the Kv ratio. Example: a ratio of 1 gives Fr of
            ' about 0.656.
            Fr = -8.9157207181119E-07 * kv_razdel ^ 6 + 5.96526716580911E-05 * kv_razdel ^ 5 - 0.00155850917978846 * kv_razdel ^ 4 + 0.0200999811341252 * kv_razdel ^ 3 - 0.133465877192818 * kv_razdel ^ 2 + 0.437877463987867 * kv_razdel + 0.332713002364418
            ListBox1.Items.Add("Fr=" & Fr)
            ' Fr in the denominator raises Kv. With Fr=0.656, Kv grows by a factor of about 1.52.
            Kv_raschet = Qrab.Text / (31.6 * e * Fr * Math.Sqrt(x * P1_si.Text * СИ_Плотность_рабочая1.Text))
            ListBox1.Items.Add("Kv_raschet=" & Kv_raschet)
            d_predp = Math.Sqrt(Kv_raschet / Kvusl_d2.Text)
            ListBox1.Items.Add("d_predp=" & d_predp)
            d_predp = tablich_du(d_predp)
            ListBox1.Items.Add("d_predp=" & d_predp)
            Do
                Fp = 1 / Math.Sqrt(1 + (0.5 * (1 - (d_predp / D1.Text) ^ 2) ^ 2 + 0.5 * (1 - (d_predp / D2.Text) ^ 2) ^ 2 - (d_predp / D1.Text) ^ 4 + (d_predp / D2.Text) ^ 4) * Kv_raschet ^ 2 / (0.0016 * d_predp ^ 4))
                ListBox1.Items.Add("Fp=" & Fp)
                Xtr = Xtr / Fp ^ 2 * (1 + Xtr * (0.5 * (1 - (d_predp / D1.Text) ^ 2) ^ 2 + 1 - (d_predp / D1.Text) ^ 4) / 0.00241 * (Kv_raschet / d_predp ^ 2) ^ 2) ^ (-1)
                ListBox1.Items.Add("Xtr=" & Xtr)

                If x < Fa * Xtr Then
                    e = 1 - x / (3 * Fa * Xtr)
                    If e < 0.67 Then
                        e = 0.67
                    End If
                    ListBox1.Items.Add("e=" & e)
                    ' Both Fp and Fr divide the Kv here, so the transitional result carries both
                    ' corrections.
                    Kv_raschet = Qrab.Text / (31.6 * e * Fp * Fr * Math.Sqrt(x * P1_si.Text * СИ_Плотность_рабочая1.Text))
                    ListBox1.Items.Add("Kv_raschet=" & Kv_raschet)
                    Kv_raschet = Kv_raschet * Kz.Text
                    ListBox1.Items.Add("Kv_raschet=" & Kv_raschet)
                    Kv_tablich = tablich_kvu(Kv_raschet)
                    ListBox1.Items.Add("Kv_tablich=" & Kv_tablich)
                    d_itog_raschet = Math.Sqrt(Kv_tablich / Kvusl_d2.Text)
                    ListBox1.Items.Add("d_raschet=" & d_itog_raschet)
                    d_tablich = tablich_du(d_itog_raschet)
                    ListBox1.Items.Add("d_tablich=" & d_tablich)

                    If d_predp >= d_tablich Then
                        ListBox1.Items.Add("Расчет выполнен")
                        rez_techenie.Text = "Переходной режим"
                        rez_techenie.ForeColor = Color.Orange
                        Exit Do
                    End If
                    d_predp = tablich_du(d_predp + 0.000001)
                Else
                    GoTo 71
                End If
            Loop
        End If

75:
        ' Results shown to the user. The displayed Kv has Kz divided back out and is rounded to 5
        ' decimals, so 12.5 with Kz=1.25 shows as 10.
        rez_d_rasch.Text = d_itog_raschet
        rez_Kv_rasch.Text = Math.Round(Kv_raschet / Kz.Text, 5)
        rez_Kv_prin.Text = Kv_tablich
    End Sub
End Class
