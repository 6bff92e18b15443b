' Computes medium properties for the form. A natural-gas routine reads pressure, temperature,
' normal density and two molar fractions from text boxes. It writes viscosity, the adiabatic index
' and a compressibility factor back into other boxes. Helper functions give steam densities and
' the saturation pressure–temperature relation, and pick values from standard tables. Inputs come
' straight from control text through implicit conversion, so the controls must hold numbers before
' the gas routine runs; the steam functions log to ListBox1 and, for out-of-range temperatures,
' write to rez_prim and return 0.1.
Imports System.Math


Partial Public Class Form_KV

    'расчет показателей природного газа
    Sub расчет_показателей_природного_газа()

        Dim m0 As Double 'эквивалентная молярная масса многокомпонентной смеси газов,  кг/кмоль
        Dim Tpr As Double
        Dim Ppr As Double

        Dim C_0_p As Double 'газовой постоянной многокомпонентной смеси газов, кДж/(кг•К)

        Dim Fjj_rv, Gjj_N2 As Double
        Dim Gjj_rv As Integer

        Dim r_0, r_1, r_2, r_3, r_4, r_5, r_6, r_7, r_8 As Double

        Dim tau_rv As Double

        ' Bagg sums the second-order mixture terms and Ba the third-order ones. tau_rv scales them
        ' into Bat_1 = tau_rv·Bagg and Kvaz_Zovnesh = tau_rv²·Ba, which feed the cubic solved at
        ' the end.
        Dim Bagg, Ba, Bat_1, Bir_1, Bir_2, Bdir, D As Double

        Dim X_metan As Double


        Dim Kvaz_Zovnesh As Double
        Dim Zvaz_zov_pr As Double

        'приведенная критическая температура многокомпонентной смеси газов, К
        Tpr = 3.24 * (tk.Text ^ (1 / 2) + 1.37 - 9.09 * СИ_Плотность_нормальная.Text ^ (1 / 8)) / (СИ_Плотность_нормальная.Text ^ (1 / 2) + 2.08 - 1.5 * (CDbl(Малярная_доля_Ха.Text) + CDbl(Малярная_доля_Ху.Text)))
        'особые случаи
        If P1_si_pa.Text > 0.5 Then
            ' Tpr, computed above from tk, normal density and the two fractions, acts only as a
            ' base viscosity: it is divided by 1 000 000 before being written. Above 0.5 in
            ' P1_si_pa it is multiplied by 1 + Ppriv²/(30·(Tpriv − 1)); otherwise it is used
            ' alone.
            Dim Tpriv, Ppriv, Tkr As Double
            'приведенное критическое давление многокомпонентной смеси газов, мПа
            Ppr = 2.9585 * (1.608 - 0.05994 * СИ_Плотность_нормальная.Text + Малярная_доля_Ху.Text - 0.392 * Малярная_доля_Ха.Text)
            Tkr = 88.25 * (0.9915 + 1.759 * СИ_Плотность_нормальная.Text - Малярная_доля_Ху.Text - 1.681 * Малярная_доля_Ха.Text)
            ' Ppr and Tkr are linear in normal density and the two fractions. P1_si_pa and tk are
            ' divided by them to give the reduced values used in the correction.
            Ppriv = P1_si_pa.Text / Ppr
            Tpriv = tk.Text / Tkr
            'динамическая вязкость
            СИ_Динамическая_вязкость.Text = Tpr * (1 + Ppriv ^ 2 / (30 * (Tpriv - 1))) / 1000000
        Else
            'динамическая вязкость
            СИ_Динамическая_вязкость.Text = (Tpr / 1000000)
        End If
        ' This is called directly with Nothing arguments once the viscosity text is set, before
        ' the adiabatic index and K exist. The index written next into a.Text grows with the
        ' P1_si_pa/tk ratio through the powers 1.43 and 0.8.
        m_ediz_TextChanged(Nothing, Nothing)
        'расчет показателя адиабаты многокомноментной смеси газов
        a.Text = ((1.556 * (1 + 0.074 * Малярная_доля_Ха.Text) - 0.00039 * tk.Text * (1 - 0.68 * Малярная_доля_Ха.Text) _
        - 0.208 * СИ_Плотность_нормальная.Text + (P1_si_pa.Text / tk.Text) ^ 1.43 * (384 * (1 - Малярная_доля_Ха.Text) * (P1_si_pa.Text / tk.Text) ^ 0.8 + 26.4 * Малярная_доля_Ха.Text)))
        'Поправки
        Zvaz_zov_pr = 1 - ((0.0741 * СИ_Плотность_нормальная.Text - 0.006 - 0.063 * Малярная_доля_Ха.Text - 0.0575 * Малярная_доля_Ху.Text) ^ 2)
        ' X_metan is what remains after the two given fractions; for example, 0.02 and 0.01 leave
        ' 0.97. It divides C_0_p, so fractions summing to 1 make C_0_p non-finite.
        X_metan = 1 - Малярная_доля_Ха.Text - Малярная_доля_Ху.Text
        'газовой постоянной расчетной многокомпонентной смеси газов
        C_0_p = (24.05525 * Zvaz_zov_pr * СИ_Плотность_нормальная.Text - 28.0135 * Малярная_доля_Ха.Text - 44.01 * Малярная_доля_Ху.Text) / X_metan
        'эквивалентная молярная масса многокомпонентной смеси газов,  кг/кмоль
        m0 = 128.64 + 47.479 * C_0_p

        ' r_0 to r_8 are quadratics in tk, and only r_0 and r_4 also carry m0 and m0² terms.
        ' r_0–r_3 feed Bagg and r_4–r_8 feed Ba.
        r_0 = (-0.425468 + 0.002865 * tk.Text - 0.00000462073 * tk.Text ^ 2 + (0.000877118 - 0.00000556281 * tk.Text + 0.0000000088151 * tk.Text ^ 2) * m0 + (-0.000000824747 + 0.00000000431436 * tk.Text - 0.00000000000608319 * tk.Text ^ 2) * m0 ^ 2)
        r_1 = (-0.1446 + 0.00074091 * tk.Text - 0.00000091195 * tk.Text ^ 2)
        r_2 = (-0.339693 + 0.00161176 * tk.Text - 0.00000204429 * tk.Text ^ 2)
        r_3 = (-0.86834 + 0.0040376 * tk.Text - 0.0000051657 * tk.Text ^ 2)

        r_4 = (-0.302488 + 0.00195861 * tk.Text - 0.00000316302 * tk.Text ^ 2 + (0.000646422 - 0.00000422876 * tk.Text + 0.00000000688157 * tk.Text ^ 2) * m0 + (-0.000000332805 + 0.0000000022316 * tk.Text - 0.00000000000367713 * tk.Text ^ 2) * m0 ^ 2)
        r_5 = (0.0078498 - 0.000039895 * tk.Text + 0.000000061187 * tk.Text ^ 2)
        r_6 = (0.0020513 + 0.000034888 * tk.Text - 0.000000083703 * tk.Text ^ 2)
        r_7 = (0.00552066 - 0.0000168609 * tk.Text + 0.0000000157169 * tk.Text ^ 2)
        r_8 = (0.0035878299999999998 + 0.00000806674 * tk.Text - 0.0000000325798 * tk.Text ^ 2)


        'Дополнительные_расчеты_коэффициентов____________________________________________________________________________________
        Fjj_rv = 0.72 + 0.00001875 * (320 - tk.Text) ^ 2
        ' At tk = 300, Fjj_rv = 0.72 + 0.00001875·400 = 0.7275 and Gjj_N2 = 0.92 + 0.0013·30 =
        ' 0.959.
        Gjj_N2 = 0.92 + 0.0013 * (tk.Text - 270)
        'Радиальные_функции
        'от первых трех симметричный:
        '----
        Gjj_rv = 1
        '----

        'от смешанных N2 и CH4:
        '----

        Bagg = X_metan ^ 2 * r_0 + X_metan * Малярная_доля_Ха.Text * Fjj_rv * (r_0 + r_1) - 1.73 * X_metan * Малярная_доля_Ху.Text * (r_0 * r_3) ^ (1 / 2) _
            + Малярная_доля_Ха.Text ^ 2 * r_1 + 2 * Малярная_доля_Ха.Text * Малярная_доля_Ху.Text * r_2 + Малярная_доля_Ху.Text ^ 2 * r_3

        'от последних объемно симметричных (N2, N2): 
        '----

        Ba = X_metan ^ 3 * r_4 + 3 * X_metan ^ 2 * Малярная_доля_Ха.Text * Gjj_N2 * ((r_4 ^ 2 * r_5) ^ (1 / 3)) + 2.76 * X_metan ^ 2 * Малярная_доля_Ху.Text * ((r_4 ^ 2 * r_6) ^ (1 / 3)) + _
        3 * X_metan * Малярная_доля_Ха.Text ^ 2 * Gjj_N2 * (r_4 * r_5 ^ 2) ^ (1 / 3) + 6.6 * X_metan * Малярная_доля_Ха.Text * Малярная_доля_Ху.Text * (r_4 * r_5 * r_6) ^ (1 / 3) _
          + 2.76 * X_metan * Малярная_доля_Ху.Text ^ 2 * (r_4 * r_6 ^ 2) ^ (1 / 3) + Малярная_доля_Ха.Text ^ 3 * r_5 + 3 * Малярная_доля_Ха.Text ^ 2 * Малярная_доля_Ху.Text * r_7 + _
          3 * Малярная_доля_Ха.Text * Малярная_доля_Ху.Text ^ 2 * r_8 + Малярная_доля_Ху.Text ^ 3 * r_6

        'Приведенная_плотность_газового_потока
        '----
        tau_rv = 1000 * P1_si_pa.Text / (2.7715 * tk.Text) '1/r

        'kvaz_Joining_parametr
        Kvaz_Zovnesh = tau_rv ^ 2 * Ba
        'Bat_1_parametr
        Bat_1 = tau_rv * Bagg

        ' D solves a cubic: Bdir is the cube root of Bir_2 − √(Bir_2² − Bir_1³), and D = (1 + Bdir
        ' + Bir_1/Bdir)/3. At zero pressure, tau_rv = 0 gives Bir_1 = Bir_2 = 1, Bdir = 1, D = 1
        ' and K = 1/Zvaz_zov_pr.
        Bir_1 = 1 + Bat_1
        Bir_2 = 1 + 3 / 2 * (Bat_1 + Kvaz_Zovnesh)
        ' When Bir_2² is below Bir_1³, the Double power of a negative base gives NaN, which
        ' carries into D and K.
        Bdir = (Bir_2 - (Bir_2 ^ 2 - Bir_1 ^ 3) ^ (1 / 2)) ^ (1 / 3)
        D = (1 + Bdir + (Bir_1 / Bdir)) / 3
        K.Text = D / Zvaz_zov_pr
    End Sub

    'фунции расчетов перегретого пара
    Public Function tablich_du(ByVal X As Double)


        ' The search scans arr_du_standart from index 1 and returns the first entry strictly above
        ' X. With entries 50, 80, 100 from index 1, X = 80 gives 100. If no entry exceeds X the
        ' result is 0, so callers must treat 0 as not found.
        Dim dost As Boolean = True
        For i = 1 To arr_du_standart.Count - 1
            If arr_du_standart(i) > X Then
                X = arr_du_standart(i)
                dost = False
                Exit For
            End If
        Next
        If dost = False Then
            Return X
        Else
            Return 0
        End If
    End Function
    Public Function tablich_kvu(ByVal X As Double)


        ' This is the same search over arr_kvu_standart: the first entry above X from index 1 on,
        ' or 0.
        Dim dost As Boolean = True
        For i = 1 To arr_kvu_standart.Count - 1
            If arr_kvu_standart(i) > X Then
                X = arr_kvu_standart(i)
                dost = False
                Exit For
            End If
        Next
        If dost = False Then
            Return X
        Else
            Return 0
        End If
    End Function
    Private Function p_peregret_vod_para(ByVal P_MPa, ByVal temper_K)
        ' After logging, temperature is divided by 647.14 and pressure by 22.064, so the Z series
        ' works on dimensionless values.
        ListBox1.Items.Add("вычисление плотности перегретого пара (P=" & P_MPa & "МПа; t=" & temper_K & "K")
        'начальные перменные
        temper_K = temper_K / 647.14
        P_MPa = P_MPa / 22.064

        'расчет показателя сжимаемости
        Dim Z = 1 + P_MPa * (0.4409392 / temper_K - 1.386598 / temper_K ^ 2 + 1.380501 / temper_K ^ 3 - 0.7644377 / temper_K ^ 4) + _
                        P_MPa ^ 2 * (56.40548 / temper_K - 297.0161 / temper_K ^ 2 + 617.8258 / temper_K ^ 3 - 634.747 / temper_K ^ 4 + 322.8009 / temper_K ^ 5 - 65.45004 / temper_K ^ 6) + _
                        P_MPa ^ 3 * (149.3651 / temper_K - 895.0375 / temper_K ^ 2 + 2123.035 / temper_K ^ 3 - 2488.625 / temper_K ^ 4 + 1439.213 / temper_K ^ 5 - 327.7709 / temper_K ^ 6) + _
                        P_MPa ^ 4 * (151.1386 - 967.3387 / temper_K + 2478.739 / temper_K ^ 2 - 3178.106 / temper_K ^ 3 + 2038.512 / temper_K ^ 4 - 523.2041 / temper_K ^ 5)
        ' Z is 1 plus a quartic series in reduced pressure whose coefficients are polynomials in
        ' 1/reduced temperature. The density is 73.874969·Pr/(Tr·Z), logged and then returned.
        ListBox1.Items.Add("Z=" & Z)
        'расчет давления по при зданом значении температуры и плотности
        ListBox1.Items.Add("p=" & (73.874969 * P_MPa) / (temper_K * Z))
        Return (73.874969 * P_MPa) / (temper_K * Z)
    End Function
    Public Function p_nasish_vod_para(ByVal temper_K, ByVal X)
        'проверка на температуру
        If temper_K > 647.14 Then
            rez_prim.Text = "Температура не должна быть больше 374С"
            ' This rejection happens before any logging, and 0.1 comes back in place of a density.
            Return 0.1
        End If
        'расчет
        ListBox1.Items.Add("вычисление плотности насыщенного пара (t=" & temper_K & "K; X=" & X)
        'начальные перменные
        temper_K = temper_K / 647.14
        ' The result blends Z and rez as 1/p = (1 − X)/Z + X/rez, so X = 0 returns Z and X = 1
        ' returns rez. At 647.14 K, t1 is 0, both equal 322, and any X gives 322.
        Dim t1 = 1 - temper_K
        'расчет давления по при зданом значении температуры и плотности
        Dim Z = 322 * (1 + 1.99053 * t1 ^ (1 / 3) + 1.10609 * t1 ^ (2 / 3) - 0.524484 * t1 ^ (5 / 3) - 2.1873 * t1 ^ (17 / 3) - 498.405 * t1 ^ (58 / 3))
        'расчет Р
        Dim rez = 322 * Exp(-2.02957 * t1 ^ (1 / 3) - 2.68781 * t1 ^ (2 / 3) - 5.38107 * t1 ^ (4 / 3) - 17.3151 * t1 ^ (3.0) - 44.6384 * t1 ^ (37 / 6) - 64.3486 * t1 ^ (71 / 6))
        ListBox1.Items.Add("p=" & (Z * rez) / (rez * (1 - X) + Z * X))
        Return (Z * rez) / (rez * (1 - X) + Z * X)
    End Function
    ''' <summary>
    ''' The fit is in the natural log of pressure; a pressure of 1 makes Log = 0 and gives
    ''' 115.72/16.57 ≈ 6.98.
    ''' </summary>
    Public Function temper_nash_para_ot_davlen(ByVal davlen_para)
        'Взято из 2003 леса
        ' Natural log, so a pressure of zero or below gives NaN, not an exception.
        Return (233.77 * Math.Log(davlen_para) + 115.72) / (16.57 - 0.997 * Math.Log(davlen_para))
    End Function
    ''' <summary>
    ''' The result is 22.064·exp(series(t1)/X_kr) with X_kr = T/647.14 and t1 = 1 − X_kr, so exactly
    ''' 647.14 gives 22.064. Negative temperatures are rejected as well as high ones.
    ''' </summary>
    Public Function davlen_nash_para_ot_temper(ByVal temper_para)
        'проверка на температуру
        If temper_para > 647.14 Or temper_para < 0 Then
            rez_prim.Text = "Температура не должна быть больше 374С"
            Return 0.1
        End If
        'расчет
        'начальные перменные
        Dim X_kr = temper_para / 647.14
        Dim t1 = 1 - X_kr
        'расчет давления по при зданом значении температуры и плотности
        Return 22.064 * Math.Exp((-7.85823 * t1 + 1.83991 * t1 ^ (3 / 2) - 11.7811 * t1 ^ (3) + 22.6405 * t1 ^ (7 / 2) - 15.9393 * t1 ^ (4) + 1.77516 * t1 ^ (15 / 2)) / X_kr)
    End Function
    'изменение перепада давления
    Private Sub P1_si_Kpa_TextChanged(sender As System.Object, e As System.EventArgs) Handles P1_si_Kpa.TextChanged
        ' Until gotov is set, edits are ignored. Once it is set, and both boxes are numeric, the
        ' difference is taken through implicit string-to-Double conversion.
        If gotov Then
            If IsNumeric(P1_si_Kpa.Text) And IsNumeric(P2_si_Kpa.Text) Then
                dP_KPa.Text = P1_si_Kpa.Text - P2_si_Kpa.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' This mirrors the P1 handler, so editing either pressure refreshes dP_KPa; for example, 150
    ''' and 120 give 30.
    ''' </summary>
    Private Sub P2_si_Kpa_TextChanged(sender As System.Object, e As System.EventArgs) Handles P2_si_Kpa.TextChanged
        If gotov Then
            If IsNumeric(P1_si_Kpa.Text) And IsNumeric(P2_si_Kpa.Text) Then
                dP_KPa.Text = P1_si_Kpa.Text - P2_si_Kpa.Text
            End If
        End If
    End Sub
    'изменение диаметров во всей программе
    Private Sub D1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles D1.SelectedIndexChanged
    End Sub
    Private Sub skorost_V1_ediz_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles skorost_V1_ediz.SelectedIndexChanged

    End Sub
    Private Sub D2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles D2.SelectedIndexChanged
    End Sub
    Private Sub skorost_V2_ediz_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles skorost_V2_ediz.SelectedIndexChanged
    End Sub
End Class
