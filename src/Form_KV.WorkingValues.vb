Partial Public Class Form_KV

    ''' <summary>
    ''' Does nothing until gotov is set. Every value is read from and written to control Text with
    ''' implicit conversion, so an empty or non-numeric field throws InvalidCastException, and the
    ''' decimal separator follows the current culture.
    ''' </summary>
    Sub si()
        'Пересчёт исходных данных в расчётные единицы и вычисление рабочих
        'плотностей, вязкостей и расходов для выбранной среды.
        If gotov Then
            P1_si.Text = преобразовать_давление_из_Па(СИ_Давление_на_входе.Text, "ат (кгс/см2)")
            P2_si.Text = преобразовать_давление_из_Па(СИ_Давление_на_выходе.Text, "ат (кгс/см2)")
            'Перевод Р1 и Р2 из ат в МПа
            P1_si_pa.Text = P1_si.Text * 0.0980665
            ' 1 at = 0.0980665 MPa, so 10 at becomes 0.980665 MPa.
            P2_si_pa.Text = P2_si.Text * 0.0980665
            ' dP stays in at, the same unit as P1_si and P2_si.
            dP.Text = P1_si.Text - P2_si.Text
            'для всех сред, кроме насыщенного пара, температура после регулятора равна рабочей
            If sreda.Text <> "Насыщенный водяной пар" Then
                СИ_Температура_после_регулятора.Text = tk.Text
            End If

            'расчёт показателей природного газа
            If sreda.Text = "Природный газ (CH4)" Then
                If tk.Text < 468.15 Then                        '468,15 К = 195 °C
                    расчет_показателей_природного_газа()
                Else
                    rez_prim.Text = "Температура должна быть меньше 195С"
                End If

            End If


            If sreda_sost.Text = "Газ" And sreda.Text <> "Природный газ (CH4)" Then
                'применяем метод Сазерленда для расчета динамической вязкости,
                'температура, которая подставляется в формулу, - в кельвинах
                Dim Постоянная_С As Double = 0
                ' If the field is empty or not a number, C stays 0 and the formula reduces to mu0
                ' * (T/T0)^0.5.
                Double.TryParse(Постоянная_сазерленда.Text, Постоянная_С)
                СИ_Динамическая_вязкость.Text =
                    Динамическая_вязкость_0.Text *
                    ((CDbl(Температура_Т0.Text) + Постоянная_С) / (CDbl(tk.Text) + Постоянная_С)) *
                        (tk.Text / Температура_Т0.Text) ^ 1.5 / 1000000
                ' The handler is called directly to rerun its logic on the new value; with Nothing
                ' as arguments it must not use sender or e.
                m_ediz_TextChanged(Nothing, Nothing)
            End If

            'расчет рабочей плотности для случаев газа и пара
            If sreda_sost.Text = "Газ" Or sreda_sost.Text = "Пар" Then
                'расчёт рабочей плотности для идеальных газов
                If sreda_sost.Text = "Газ" Then
                    ' With K = 0 the Double division gives Infinity, not an exception.
                    p_rab.Text = P1_si.Text * СИ_Плотность_нормальная.Text * 0.001 * 283.64 /
                        (K.Text * tk.Text)
                    p_rab2.Text = P2_si.Text * СИ_Плотность_нормальная.Text * 0.001 * 283.64 /
                        (K.Text * tk.Text)
                    'кинематическая вязкость из динамической
                    СИ_Кинематическая_вязкость.Text = СИ_Динамическая_вязкость.Text * 10 / p_rab.Text
                    kin_v_ediz_TextChanged(Nothing, Nothing)
                End If

                'рабочая плотность для перегретого и насыщенного пара
                If sreda_sost.Text = "Пар" Then
                    If sreda.Text = "Перегретый водяной пар" Then
                        p_rab.Text = p_peregret_vod_para(P1_si_pa.Text, tk.Text) / 1000
                        p_rab2.Text = p_peregret_vod_para(P2_si_pa.Text, tk.Text) / 1000
                    End If
                    If sreda.Text = "Насыщенный водяной пар" Then
                        P2_TextChanged(Nothing, Nothing)
                        p_rab.Text = p_nasish_vod_para(tk.Text, CDbl(Степень_сухости_пара.Text)) * 0.001
                        p_rab2.Text = p_nasish_vod_para(СИ_Температура_после_регулятора.Text, CDbl(Степень_сухости_пара.Text)) * 0.001
                    End If
                End If
                'отработка формулы пересчета состояния из массового в объёмный расход
                'вводим в расчет массовый расход (рассчитываем объёмный расход)
                Qrab.Text = СИ_Расход_кг_ч.Text
                ' Qrab holds mass flow in kg/h here: 5000 kg/h at p_rab 0.5 gives 5000 / (500 *
                ' 3600) = 0.00278 m3/s.
                Qrab_m3_s.Text = Qrab.Text / (p_rab.Text * 1000 * 3600)
                Qrab2_m3_s.Text = Qrab.Text / (p_rab2.Text * 1000 * 3600)

            Else  'если среда не газ и не пар (то предполагаем, что жидкость)
                ' The liquid is treated as incompressible, so the inlet and outlet densities are
                ' equal.
                p_rab.Text = СИ_Плотность_нормальная.Text * 0.001
                p_rab2.Text = СИ_Плотность_нормальная.Text * 0.001

                'вводим в расчет объёмный расход
                Qrab.Text = СИ_Расход_кг_ч.Text / (p_rab.Text * 1000)
                ' In this branch Qrab is volumetric in m3/h, not kg/h: 3600 kg/h at p_rab 1.0
                ' gives 3.6 m3/h, which is 0.001 m3/s.
                Qrab_m3_s.Text = Qrab.Text / 3600
                Qrab2_m3_s.Text = Qrab.Text / 3600
            End If

            'приведённые давление (22,064 МПа - критическое) и температура (647,14 К - критическая)
            Dim Ppriv, tetta

            'вода
            If sreda.Text = "Вода (H2O)" Then

                'кинематическая вязкость воды
                СИ_Кинематическая_вязкость.Text =
                    Math.Round(0.00000178 / (1 + 0.0337 * (tk.Text - 273.15) + 0.000221 * (tk.Text - 273.15) ^ 2) * 10000, 10)
                kin_v_ediz_TextChanged(Nothing, Nothing)
                'динамическая вязкость из кинематической
                СИ_Динамическая_вязкость.Text = Math.Round(СИ_Плотность_рабочая1.Text * СИ_Кинематическая_вязкость.Text / 10000, 10)
                m_ediz_TextChanged(Nothing, Nothing)

                Ppriv = P1_si_pa.Text / 22.064
                tetta = tk.Text / 647.14

                'плотность воды
                p_rab.Text = 1 / (114.332 * tetta - 431.6382 + 706.5474 * tetta ^ -1 - 641.9127 * tetta ^ -2 + 349.4417 * tetta ^ -3 - 113.8191 * tetta ^ -4 + 20.5199 * tetta ^ -5 - 1.578507 * tetta ^ -6 + Ppriv * (-3.117072 + 6.589303 * tetta ^ -1 - 5.210142 * tetta ^ -2 + 1.819096 * tetta ^ -3 - 0.2365448 * tetta ^ -4) + Ppriv ^ 2 * (-6.417443 * tetta + 19.84842 - 24.00174 * tetta ^ -1 + 14.21655 * tetta ^ -2 - 4.13194 * tetta ^ -3 + 0.4721637 * tetta ^ -4))
                p_rab_TextChanged(Nothing, Nothing)
            End If

            'давление насыщенного пара
            If sreda.Text = "Вода (H2O)" Or sreda.Text = "Насыщенный водяной пар" Then
                ' 10.197 is the inverse of 0.0980665, so a result in MPa is stored in at.
                Pnp.Text = Math.Round(davlen_nash_para_ot_temper(tk.Text) * 10.197, 10)
            End If

            'вязкость и коэффициенты для пара
            If sreda_sost.Text = "Пар" Then

                Ppriv = P1_si_pa.Text / 22.064
                ' These values are recomputed because the water branch sets them only for water.
                tetta = tk.Text / 647.14

                'динамическая вязкость пара
                СИ_Динамическая_вязкость.Text = ((0.1 * (-22.391 * tetta ^ 2 + 326.46 * tetta - 78.034 +
                    6.6119 * tetta ^ -2 +
                    Ppriv * (65.605 * tetta ^ -2 - 74.535 * tetta ^ -3) +
                    Ppriv ^ 2 * (-19.052 + 124.47 * tetta ^ -2 - 97.428 * tetta ^ -3) +
                    Ppriv ^ 3 * (-1281.1 + 4910.2 * tetta ^ -1 - 6293.7 * tetta ^ -2 +
                    2699.2 * tetta ^ -3)) / 1000000))

                m_ediz_TextChanged(Nothing, Nothing)

                'кинематическая вязкость из динамической
                СИ_Кинематическая_вязкость.Text = СИ_Динамическая_вязкость.Text / СИ_Плотность_рабочая1.Text * 10000
                kin_v_ediz_TextChanged(Nothing, Nothing)


                'коэффициент a для пара
                a.Text = (1.151215 + 0.197757 * tetta ^ -1 - 0.0583239 * tetta ^ -2 +
                Ppriv * (0.147714 * tetta ^ -3 - 0.164463 * tetta ^ -4) +
                Ppriv ^ 2 * (-39.0946 + 172.75 * tetta ^ -1 - 283.683 * tetta ^ -2 + 205.208 * tetta ^ -3 - 55.2146 * tetta ^ -4) +
                Ppriv ^ 3 * (15.0622 * tetta ^ -1 - 53.835 * tetta ^ -2 + 63.7138 * tetta ^ -3 - 24.9018 * tetta ^ -4))

                'коэффициент сжимаемости K для перегретого пара
                If sreda.Text = "Перегретый водяной пар" Then
                    K.Text = (1 + Ppriv *
                            (0.4409392 * tetta ^ -1 - 1.386598 * tetta ^ -2 + 1.380501 * tetta ^ -3 - 0.7644377 * tetta ^ -4) +
                            Ppriv ^ 2 * (56.40548 * tetta ^ -1 - 297.0161 * tetta ^ -2 + 617.8258 * tetta ^ -3 - 634.747 * tetta ^ -4 +
                            322.8009 * tetta ^ -5 - 65.45004 * tetta ^ -6) +
                            Ppriv ^ 3 * (149.3651 * tetta ^ -1 - 895.0375 * tetta ^ -2 + 2123.035 * tetta ^ -3 - 2488.625 * tetta ^ -4 +
                            1439.213 * tetta ^ -5 - 327.7709 * tetta ^ -6) +
                            Ppriv ^ 4 * (151.1386 - 967.3387 * tetta ^ -1 + 2478.739 * tetta ^ -2 - 3178.106 * tetta ^ -3 +
                            2038.512 * tetta ^ -4 - 523.2041 * tetta ^ -5))
                End If

            End If

            'расчёты вязкости и плотности для мазута
            If sreda.Text = "Мазут М-40" Then
                СИ_Кинематическая_вязкость.Text =
                    кинематическая_вязкость_мазута_40(tk.Text - 273.15)
                kin_v_ediz_TextChanged(Nothing, Nothing)
                СИ_Динамическая_вязкость.Text = СИ_Плотность_рабочая1.Text * СИ_Кинематическая_вязкость.Text * 0.0001
                m_ediz_TextChanged(Nothing, Nothing)

                'расчет плотности мазута
                p_rab.Text = вычислить_плотность_мазута_М40(tk.Text - 273.15)
                ' The outlet density is taken equal to the inlet density.
                p_rab2.Text = p_rab.Text
            End If
        End If

    End Sub

    ''' <summary>
    ''' Takes the temperature in °C. The density falls by 0.000607 per degree from 0.921 at 20 °C,
    ''' so 80 °C gives 0.88458.
    ''' </summary>
    Function вычислить_плотность_мазута_М40(температура_мазута_С)
        вычислить_плотность_мазута_М40 = 0.921 - 0.000607 * (температура_мазута_С - 20)
    End Function
End Class
