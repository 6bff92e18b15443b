' Form logic for a flow-regulator sizing form: a registry-backed countdown of remaining trial
' days, unit conversions between the СИ_ fields and the user-facing boxes, and warnings when
' computed flow speeds exceed limits for the selected medium. Text-changed handlers form a chain:
' writing an СИ_ field triggers the matching display conversion and, for the inlet and outlet
' speeds, the over-speed check. The gotov flag blocks the reverse density conversion while
' CommandButton3_Click runs the diameter routines. Most handlers call CDbl on field text, so the
' fields they read must hold numbers.
Partial Public Class Form_KV

#Region "Проверки"

    ''' <summary>
    ''' Returns whole days left until the stored end date, never below zero. On the first run it
    ''' stores now + 61 days and returns 60, because the span is exactly 61 days and one is
    ''' subtracted. TimeSpan.Days truncates toward zero, so an end date 3.7 days ahead gives 3.
    ''' </summary>
    Function check_trial() As Integer
        Dim val_key As Object = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\MSCF", "PathV", Nothing)
        Dim kon_trial_date As Date
        Dim tek_date As Date
        If val_key IsNot Nothing Then
            ' get_date must reverse the layout produced by shifr_date.
            kon_trial_date = get_date(CStr(val_key))
            tek_date = Date.Now
            Dim result = kon_trial_date.Subtract(tek_date)
            If result.Days < 0 Then
                check_trial = 0
            Else
                check_trial = result.Days
            End If

        Else
            My.Computer.Registry.CurrentUser.CreateSubKey("HKEY_CURRENT_USER\Software\Microsoft\MSCF")
            Dim tekdate As Date = Date.Now
            Dim date_temp As Date = tekdate.AddDays(61)
            ' The stored value is the 8-digit ddMMyyyy end date, encoded by shifr_date.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\MSCF", "PathV", shifr_date(Format(date_temp, "ddMMyyyy")))
            Dim result = date_temp.Subtract(tekdate)
            check_trial = result.Days - 1
        End If


    End Function
    ''' <summary>
    ''' Builds a 22-character digit string. The 8 input characters sit at fixed positions in a
    ''' scrambled order, and every other position holds a random digit 0–9. Any input whose length
    ''' is not 8 yields 22 zeros.
    ''' </summary>
    Public Function shifr_date(ByVal d As String) As String
        If Len(d) = 8 Then
            ' Seeds Rnd from the timer, so the filler digits differ between calls. The date digits
            ' stay at the same positions.
            Randomize()
            Return CStr(CInt(Math.Floor(10 * Rnd()))) & CStr(CInt(Math.Floor(10 * Rnd()))) & d(4) & d(1) & CStr(CInt(Math.Floor(10 * Rnd()))) & CStr(CInt(Math.Floor(10 * Rnd()))) & CStr(CInt(Math.Floor(10 * Rnd()))) & d(6) & d(5) & CStr(CInt(Math.Floor(10 * Rnd()))) & d(2) & CStr(CInt(Math.Floor(10 * Rnd()))) & CStr(CInt(Math.Floor(10 * Rnd()))) & d(0) & CStr(CInt(Math.Floor(10 * Rnd()))) & CStr(CInt(Math.Floor(10 * Rnd()))) & CStr(CInt(Math.Floor(10 * Rnd()))) & d(3) & CStr(CInt(Math.Floor(10 * Rnd()))) & d(7) & CStr(CInt(Math.Floor(10 * Rnd()))) & CStr(CInt(Math.Floor(10 * Rnd())))
        Else
            Return "0000000000000000000000"
        End If
    End Function
#End Region

    ''' <summary>
    ''' Copies the value into the СИ field multiplied by 1000. Non-numeric text leaves the СИ field
    ''' unchanged.
    ''' </summary>
    Private Sub p_rab2_TextChanged(sender As System.Object, e As System.EventArgs) Handles p_rab2.TextChanged
        If IsNumeric(p_rab2.Text) Then
            СИ_Плотность_рабочая2.Text = CDbl(p_rab2.Text) * 1000
        End If
    End Sub

    ''' <summary>
    ''' When the unit is "кг/м3" the text is copied unchanged. Any other unit is multiplied by 1000,
    ''' so 1.2 becomes 1200.
    ''' </summary>
    Private Sub p_TextChanged(sender As System.Object, e As System.EventArgs) Handles p.TextChanged
        If IsNumeric(p.Text) Then
            If p_ediz.Text = "кг/м3" Then
                СИ_Плотность_нормальная.Text = p.Text
            Else
                СИ_Плотность_нормальная.Text = CDbl(p.Text) * 1000
            End If
        End If
    End Sub

    Private Sub p_ediz_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles p_ediz.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Reverse of p_TextChanged: it rewrites p from the СИ value (dividing by 1000 unless the unit
    ''' is "кг/м3"). It runs only while gotov is True, so it stays inactive while the calculation in
    ''' CommandButton3_Click is filling fields.
    ''' </summary>
    Private Sub p_ediz_TextChanged(sender As System.Object, e As System.EventArgs) Handles p_ediz.TextChanged
        If gotov Then
            If p_ediz.Text = "кг/м3" Then
                p.Text = СИ_Плотность_нормальная.Text
            Else
                p.Text = CDbl(СИ_Плотность_нормальная.Text) / 1000
            End If
        End If
    End Sub

    Private Sub skorost_na_vih_ediz_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles skorost_na_vih_ediz.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Refreshes the displayed inlet speed in its chosen unit, then re-evaluates the inlet
    ''' over-speed warning.
    ''' </summary>
    Private Sub СИ_Скорость_потока_до_регулятора_TextChanged(sender As System.Object, e As System.EventArgs) Handles СИ_Скорость_потока_до_регулятора.TextChanged
        If IsNumeric(СИ_Скорость_потока_до_регулятора.Text) Then
            skorost_V1_ediz_TextChanged(Nothing, Nothing)
            проверка_что_скорость_большая_до_регулятора()
        End If
    End Sub

    ''' <summary>
    ''' Only refreshes the display. No speed check is made for this field.
    ''' </summary>
    Private Sub СИ_Скорость_потока_на_вых_регулятора_TextChanged(sender As System.Object, e As System.EventArgs) Handles СИ_Скорость_потока_на_вых_регулятора.TextChanged
        If IsNumeric(СИ_Скорость_потока_на_вых_регулятора.Text) Then
            skorost_na_vih_ediz_TextChanged(Nothing, Nothing)
        End If
    End Sub

    Private Sub СИ_Скорость_потока_после_регулятора_TextChanged(sender As System.Object, e As System.EventArgs) Handles СИ_Скорость_потока_после_регулятора.TextChanged
        If IsNumeric(СИ_Скорость_потока_после_регулятора.Text) Then
            skorost_V2_ediz_TextChanged(Nothing, Nothing)
            проверка_что_скорость_большая_после_регулятора()
        End If
    End Sub

    Private Sub СИ_Расход_кг_ч_TextChanged(sender As System.Object, e As System.EventArgs) Handles СИ_Расход_кг_ч.TextChanged
        ' Any change to the mass flow reruns si().
        si()
    End Sub

    Private Sub tk_TextChanged(sender As System.Object, e As System.EventArgs) Handles tk.TextChanged
        T1_C.Text = CDbl(tk.Text) - 273.15
    End Sub

    Private Sub СИ_Температура_после_регулятора_TextChanged(sender As System.Object, e As System.EventArgs) Handles СИ_Температура_после_регулятора.TextChanged
        ' Converts Kelvin to Celsius: 300 K gives 26.85. The mnemo label then shows Celsius when
        ' t_ediz is "C" and otherwise converts back to Kelvin.
        T2_C.Text = CDbl(СИ_Температура_после_регулятора.Text) - 273.15
        If t_ediz.Text = "C" Then
            mnemo_T2.Text = T2_C.Text
        Else
            mnemo_T2.Text = CDbl(T2_C.Text) + 273.15
        End If
    End Sub

    Private Sub skorost_V1_ediz_TextChanged(sender As System.Object, e As System.EventArgs) Handles skorost_V1_ediz.TextChanged, skorost_V1_ediz.SelectedIndexChanged

        ' Converts from m/s: ×60 for "м/мин", ×100 for "см/с", each rounded to 5 decimals, so 1.5
        ' m/s shows as 90 m/min. Any other unit text leaves skorost_V1 unchanged.
        Select Case skorost_V1_ediz.Text
            Case "м/с"
                skorost_V1.Text = Math.Round(CDbl(СИ_Скорость_потока_до_регулятора.Text), 5)
            Case "м/мин"
                skorost_V1.Text = Math.Round(CDbl(СИ_Скорость_потока_до_регулятора.Text) * 60, 5)
            Case "см/с"
                skorost_V1.Text = Math.Round(CDbl(СИ_Скорость_потока_до_регулятора.Text) * 100, 5)

        End Select
    End Sub
    Private Sub skorost_V2_ediz_TextChanged(sender As System.Object, e As System.EventArgs) Handles skorost_V2_ediz.TextChanged, skorost_V2_ediz.SelectedIndexChanged

        ' Same conversion as skorost_V1_ediz_TextChanged, applied to the outlet-side speed.
        Select Case skorost_V2_ediz.Text
            Case "м/с"
                skorost_V2.Text = Math.Round(CDbl(СИ_Скорость_потока_после_регулятора.Text), 5)
            Case "м/мин"
                skorost_V2.Text = Math.Round(CDbl(СИ_Скорость_потока_после_регулятора.Text) * 60, 5)
            Case "см/с"
                skorost_V2.Text = Math.Round(CDbl(СИ_Скорость_потока_после_регулятора.Text) * 100, 5)

        End Select
    End Sub
    ''' <summary>
    ''' Clears the inlet warning, then sets it again if any rule for the medium is exceeded. The
    ''' steam, water and oil rules key on sreda, while the gas rule keys on sreda_sost
    ''' independently. VB's And binds tighter than Or, so each Or branch is one range-plus-limit
    ''' pair. And/Or do not short-circuit, so every field in an expression must parse as a number.
    ''' </summary>
    Sub проверка_что_скорость_большая_до_регулятора()

        Label_V1.Text = ""
        If sreda.Text = "Насыщенный водяной пар" Then
            ' Saturated steam limit is 40 when D1 is below 200 and 70 otherwise.
            If CDbl(D1.Text) < 200 And CDbl(СИ_Скорость_потока_до_регулятора.Text) > 40 Or CDbl(D1.Text) >= 200 And CDbl(СИ_Скорость_потока_до_регулятора.Text) > 70 Then
                Label_V1.Text = "Скорость большая"
            End If
        End If

        If sreda.Text = "Перегретый водяной пар" Then
            If CDbl(D1.Text) < 200 And CDbl(СИ_Скорость_потока_до_регулятора.Text) > 30 Or CDbl(D1.Text) >= 200 And CDbl(СИ_Скорость_потока_до_регулятора.Text) > 60 Then
                Label_V1.Text = "Скорость большая"
            End If

        End If

        ' Water limits depend on the inlet temperature in Celsius: 4 up to 10 °C, 3 up to 50, 2.5
        ' up to 70 and 2 above 70. For example, 60 °C at 2.8 m/s triggers the warning.
        Dim t As Double = CDbl(tk.Text) - 273.15
        If sreda.Text = "Вода (H2O)" Then
            If t <= 10 And CDbl(СИ_Скорость_потока_до_регулятора.Text) > 4 Or 10 < t And t <= 50 And CDbl(СИ_Скорость_потока_до_регулятора.Text) > 3 Or 50 < t And t <= 70 And CDbl(СИ_Скорость_потока_до_регулятора.Text) > 2.5 Or 70 < t And CDbl(СИ_Скорость_потока_до_регулятора.Text) > 2 Then
                Label_V1.Text = "Скорость большая"
            End If

        End If

        If sreda.Text = "Мазут М-40" Then
            If CDbl(СИ_Скорость_потока_до_регулятора.Text) > 0.6 Then
                Label_V1.Text = "Скорость большая"
            End If

        End If

        If sreda_sost.Text = "Газ" Then
            ' Gas limits by inlet pressure: 7 up to 5000, 15 up to 300000 and 25 above. For
            ' example, 200000 at 16 m/s triggers the warning.
            If CDbl(СИ_Давление_на_входе.Text) <= 5000 And CDbl(СИ_Скорость_потока_до_регулятора.Text) > 7 Or 5000 < CDbl(СИ_Давление_на_входе.Text) And CDbl(СИ_Давление_на_входе.Text) <= 300000 And CDbl(СИ_Скорость_потока_до_регулятора.Text) > 15 Or CDbl(СИ_Давление_на_входе.Text) > 300000 And CDbl(СИ_Скорость_потока_до_регулятора.Text) > 25 Then
                Label_V1.Text = "Скорость большая"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Mirrors the inlet check using D2, the outlet pressure and the outlet speed. The water rule
    ''' still reads the inlet temperature tk.
    ''' </summary>
    Sub проверка_что_скорость_большая_после_регулятора()

        Label_V2.Text = ""
        If sreda.Text = "Насыщенный водяной пар" Then
            If CDbl(D2.Text) < 200 And CDbl(СИ_Скорость_потока_после_регулятора.Text) > 40 Or CDbl(D2.Text) >= 200 And CDbl(СИ_Скорость_потока_после_регулятора.Text) > 70 Then
                Label_V2.Text = "Скорость большая"
            End If
        End If

        If sreda.Text = "Перегретый водяной пар" Then
            If CDbl(D2.Text) < 200 And CDbl(СИ_Скорость_потока_после_регулятора.Text) > 30 Or CDbl(D2.Text) >= 200 And CDbl(СИ_Скорость_потока_после_регулятора.Text) > 60 Then
                Label_V2.Text = "Скорость большая"
            End If

        End If

        Dim t As Double = CDbl(tk.Text) - 273.15
        If sreda.Text = "Вода (H2O)" Then
            If t <= 10 And CDbl(СИ_Скорость_потока_после_регулятора.Text) > 4 Or 10 < t And t <= 50 And CDbl(СИ_Скорость_потока_после_регулятора.Text) > 3 Or 50 < t And t <= 70 And CDbl(СИ_Скорость_потока_после_регулятора.Text) > 2.5 Or 70 < t And CDbl(СИ_Скорость_потока_после_регулятора.Text) > 2 Then
                Label_V2.Text = "Скорость большая"
            End If

        End If

        If sreda.Text = "Мазут М-40" Then
            If CDbl(СИ_Скорость_потока_после_регулятора.Text) > 0.6 Then
                Label_V2.Text = "Скорость большая"
            End If

        End If

        If sreda_sost.Text = "Газ" Then
            If CDbl(СИ_Давление_на_выходе.Text) <= 5000 And CDbl(СИ_Скорость_потока_после_регулятора.Text) > 7 Or 5000 < CDbl(СИ_Давление_на_выходе.Text) And CDbl(СИ_Давление_на_выходе.Text) <= 300000 And CDbl(СИ_Скорость_потока_после_регулятора.Text) > 15 Or CDbl(СИ_Давление_на_выходе.Text) > 300000 And CDbl(СИ_Скорость_потока_после_регулятора.Text) > 25 Then
                Label_V2.Text = "Скорость большая"
            End If
        End If

    End Sub

    Private Sub skorost_na_vih_ediz_TextChanged(sender As System.Object, e As System.EventArgs) Handles skorost_na_vih_ediz.TextChanged

        ' Unlike the V1/V2 conversions there is no rounding, and "м/с" copies the raw text.
        Select Case skorost_na_vih_ediz.Text
            Case "м/с"
                skorost_regulator.Text = СИ_Скорость_потока_на_вых_регулятора.Text
            Case "м/мин"
                skorost_regulator.Text = CDbl(СИ_Скорость_потока_на_вых_регулятора.Text) * 60
            Case "см/с"
                skorost_regulator.Text = CDbl(СИ_Скорость_потока_на_вых_регулятора.Text) * 100

        End Select

    End Sub

    Private Sub CommandButton3_Click(sender As System.Object, e As System.EventArgs) Handles CommandButton3.Click
        ListBox1.Items.Clear()
        rez_prim.Text = ""
        si()
        ' Stops before any calculation when the inlet pressure does not exceed the outlet
        ' pressure. The cleared list and result stay empty.
        If CDbl(P1_si.Text) <= CDbl(P2_si.Text) Then
            MsgBox("P1 должно быть больше P2")
            Exit Sub
        End If
        ' Clears gotov while the diameter routines run so that p_ediz_TextChanged does not rewrite
        ' p during the calculation.
        gotov = False
        If sreda_sost.Text = "Жидкость" Then
            raschet_jidkost_diametry()
        Else 'Газ
            raschet_gaz_diametry()
        End If
        gotov = True
        ' Fires the diameter handlers by hand after gotov is restored so that values dependent on
        ' D1 and D2 are refreshed from the new diameters.
        D1_TextChanged(Nothing, Nothing)
        D2_TextChanged(Nothing, Nothing)
        If Авт_подобрать_Ду_от_скорости.Checked Then
            подобрать_ду_от_скорости_по_формуле()
        End If

        ' Runs after the optional nominal-size selection so that d_usl reflects its final value.
        d_usl_TextChanged(Nothing, Nothing)
        D1.Enabled = True
        D2.Enabled = True
        d_usl.Enabled = True


    End Sub


End Class
