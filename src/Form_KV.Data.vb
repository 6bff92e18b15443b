Imports System.Data.OleDb
Imports System.Math


Partial Public Class Form_KV


    Public Function LOAD_PARAM() As Boolean
        'загржуем комбоБоксы.
        Dim access_bd As New Class_access_bd

        ' Every query below reuses this one connection and command object. If connect_to_bd
        ' returns Nothing, none of the combo boxes are filled, a message is shown and the function
        ' returns False.
        Dim Mybd As OleDbConnection = access_bd.connect_to_bd("vibor_klapana", True, "", "")
        If IsNothing(Mybd) = False Then
            Dim cmd As OleDbCommand = Mybd.CreateCommand
            Dim sreader As OleDbDataReader

            ' Each distinct value becomes one item of vid_reg_organa. The first item is
            ' preselected so the form never starts with an empty choice when the table has rows.
            cmd.CommandText = "select distinct vid_reg_organa from koef_pril9 order by vid_reg_organa"
            sreader = cmd.ExecuteReader
            vid_reg_organa.Items.Clear()
            Do While sreader.Read
                vid_reg_organa.Items.Add(sreader("vid_reg_organa"))
            Loop
            sreader.Close()
            If vid_reg_organa.Items.Count > 0 Then vid_reg_organa.SelectedIndex = 0
            '
            cmd.CommandText = "select distinct sostoyanie from sredi order by sostoyanie"
            sreader = cmd.ExecuteReader
            sreda_sost.Items.Clear()
            Do While sreader.Read
                sreda_sost.Items.Add(sreader("sostoyanie"))
            Loop
            sreader.Close()
            If sreda_sost.Items.Count > 0 Then sreda_sost.SelectedIndex = 0
            '
            Dim index_DU As Integer = 0
            ' Each standard diameter goes into D1, D2 and d_usl, and also into arr_du_standart.
            cmd.CommandText = "select du from du_standart order by du"
            sreader = cmd.ExecuteReader
            Do While sreader.Read
                ' The counter is raised before the array is written, so values land at index 1
                ' upward and index 0 keeps its default value. The loop writes into the array
                ' before any resize, so its current upper bound must be at least the number of
                ' rows.
                index_DU = index_DU + 1       'вводим массив. По индексу можно вытаскивать значение = du_standart 
                D1.Items.Add(sreader("du"))
                D2.Items.Add(sreader("du"))
                d_usl.Items.Add(sreader("du"))
                arr_du_standart(index_DU) = sreader("du")
            Loop
            sreader.Close()
            If D1.Items.Count > 0 Then D1.SelectedIndex = 0
            If D2.Items.Count > 0 Then D2.SelectedIndex = 0
            If d_usl.Items.Count > 0 Then d_usl.SelectedIndex = 0
            ' The array is resized to exactly the rows read. With 3 rows it becomes 0 To 3,
            ' holding values at 1..3.
            ReDim Preserve arr_du_standart(0 To index_DU)

            '
            cmd.CommandText = "select kvu as kvu from kvu_standart order by kvu"
            sreader = cmd.ExecuteReader
            Dim index_kvu As Integer = 0
            Do While sreader.Read
                index_kvu = index_kvu + 1       'вводим массив. По индексу можно вытаскивать значение = kvu_standart 
                ' Values are rounded to 4 decimals on load. Later comparisons against this array
                ' therefore see, for example, 0.12345 stored as 0.1235.
                arr_kvu_standart(index_kvu) = Round(sreader("kvu"), 4)
            Loop
            ' The array is trimmed to the rows read, indexed from 1 in the same way as
            ' arr_du_standart.
            ReDim Preserve arr_kvu_standart(0 To index_kvu)

            Mybd.Close()
            Mybd = Nothing

            ' The unit lists are filled only when the database opened. The selected text of each
            ' list is later passed as is to the unit conversion, so an item's wording is what the
            ' conversion receives.
            P1_ediz.Items.Add("Па (Н/м2)")
            P1_ediz.Items.Add("кПа")
            P1_ediz.Items.Add("МПа")
            P1_ediz.Items.Add("бар")
            P1_ediz.Items.Add("ат (кгс/см2)")
            P1_ediz.Items.Add("атм")
            P1_ediz.Items.Add("м вод. ст.")
            P1_ediz.Items.Add("мм вод. ст.")
            P1_ediz.Items.Add("мм рт. ст.")
            P1_ediz.Items.Add("psi")
            P1_ediz.Text = "ат (кгс/см2)"
            ' P1_TextChanged compares this exact text to decide whether to add atmospheric
            ' pressure. Changing the wording here changes which branch is taken.
            P1_tip_davlen.Items.Add("Давление на входе избыточное")
            P1_tip_davlen.Items.Add("Давление на входе абсолютное")
            P1_tip_davlen.Text = "Давление на входе избыточное"
            P2_ediz.Items.Add("Па (Н/м2)")
            P2_ediz.Items.Add("кПа")
            P2_ediz.Items.Add("МПа")
            P2_ediz.Items.Add("бар")
            P2_ediz.Items.Add("ат (кгс/см2)")
            P2_ediz.Items.Add("атм")
            P2_ediz.Items.Add("м вод. ст.")
            P2_ediz.Items.Add("мм вод. ст.")
            P2_ediz.Items.Add("мм рт. ст.")
            P2_ediz.Items.Add("psi")
            P2_ediz.Text = "ат (кгс/см2)"
            P2_tip_davlen.Items.Add("Давление на выходе избыточное")
            P2_tip_davlen.Items.Add("Давление на выходе абсолютное")
            P2_tip_davlen.Text = "Давление на выходе избыточное"
            Pnp_ediz.Items.Add("Па (Н/м2)")
            Pnp_ediz.Items.Add("кПа")
            Pnp_ediz.Items.Add("МПа")
            Pnp_ediz.Items.Add("бар")
            Pnp_ediz.Items.Add("ат (кгс/см2)")
            Pnp_ediz.Items.Add("атм")
            Pnp_ediz.Items.Add("м вод. ст.")
            Pnp_ediz.Items.Add("мм вод. ст.")
            Pnp_ediz.Items.Add("мм рт. ст.")
            Pnp_ediz.Items.Add("psi")
            Pnp_ediz.Text = "ат (кгс/см2)"
            Pkr_ediz.Items.Add("Па (Н/м2)")
            Pkr_ediz.Items.Add("кПа")
            Pkr_ediz.Items.Add("МПа")
            Pkr_ediz.Items.Add("бар")
            Pkr_ediz.Items.Add("ат (кгс/см2)")
            Pkr_ediz.Items.Add("атм")
            Pkr_ediz.Items.Add("м вод. ст.")
            Pkr_ediz.Items.Add("мм вод. ст.")
            Pkr_ediz.Items.Add("мм рт. ст.")
            Pkr_ediz.Items.Add("psi")
            Pkr_ediz.Text = "ат (кгс/см2)"
            t_ediz.Items.Add("C")
            t_ediz.Items.Add("K")
            t_ediz.Text = "C"
            kin_v_ediz.Items.Add("S")
            kin_v_ediz.Items.Add("cS")
            kin_v_ediz.Items.Add("м2/с")
            kin_v_ediz.Items.Add("см2/с")
            kin_v_ediz.Items.Add("мм2/с")
            kin_v_ediz.Text = "м2/с"

            m_ediz.Items.Add("Па*с")
            m_ediz.Items.Add("P")
            m_ediz.Items.Add("cP")
            m_ediz.Items.Add("кг/(м*с)")
            m_ediz.Items.Add("г/(см*с)")
            m_ediz.Items.Add("Н*с/м2")
            m_ediz.Text = "cP"

            p_ediz.Items.Add("кг/м3")
            p_ediz.Items.Add("г/см3")
            p_ediz.Text = "г/см3"

            Плотность_рабочая1_ediz.Items.Add("кг/м3")
            Плотность_рабочая1_ediz.Items.Add("г/см3")
            Плотность_рабочая1_ediz.Text = "г/см3"

            skorost_V1_ediz.Items.Add("м/с")
            skorost_V1_ediz.Items.Add("м/мин")
            skorost_V1_ediz.Items.Add("см/с")
            skorost_V1_ediz.Text = "м/с"

            skorost_V2_ediz.Items.Add("м/с")
            skorost_V2_ediz.Items.Add("м/мин")
            skorost_V2_ediz.Items.Add("см/с")
            skorost_V2_ediz.Text = "м/с"

            skorost_na_vih_ediz.Items.Add("м/с")
            skorost_na_vih_ediz.Items.Add("м/мин")
            skorost_na_vih_ediz.Items.Add("см/с")
            skorost_na_vih_ediz.Text = "м/с"


            Return True
        Else
            MsgBox("Убедитель, что файл БД находится в одной папке с программой GreenKVs.")
            Return False
        End If
    End Function

    ''' <summary>
    ''' gotov is set to False while the medium's properties are copied into the fields. Handlers
    ''' that check gotov (P1, Pkr, t) then skip their recalculation instead of running once per
    ''' field.
    ''' </summary>
    Private Sub sreda_Change()
        If gotov = True Then
            gotov = False
            Dim access_bd As New Class_access_bd
            Dim Mybd As OleDbConnection = access_bd.connect_to_bd("vibor_klapana", True, "", "")
            If IsNothing(Mybd) = False Then
                Dim cmd As OleDbCommand = Mybd.CreateCommand
                Dim sreader As OleDbDataReader
                ' The OleDb placeholder is positional, so the parameter name is not what binds it.
                ' Only the first matching row is read.
                cmd.CommandText = "select * from sredi where naimen=?"
                cmd.Parameters.AddWithValue("@naimen", sreda.Text)
                sreader = cmd.ExecuteReader
                sreader.Read()
                ' Each unit combo is forced to a fixed unit before its value is written, so the
                ' number read from sredi is paired with that unit.
                p_ediz.Text = "г/см3"
                p.Text = sreader("plotnost")
                m_ediz.Text = "cP"
                m.Text = sreader("din_vyazkost")
                Pnp_ediz.Text = "ат (кгс/см2)"
                Pnp.Text = sreader("P_nas_para")
                Pkr_ediz.Text = "ат (кгс/см2)"
                Pkr.Text = sreader("P_krit")
                kin_v_ediz.Text = "м2/с"
                K.Text = sreader("koef_szim")
                a.Text = sreader("adiabata")

                Постоянная_сазерленда.Text = sreader("post_sazerlenda")
                Динамическая_вязкость_0.Text = sreader("din_vyazkost")
                Температура_Т0.Text = sreader("T0")
                access_bd.connect_close()
                Mybd.Close()
            End If
            ' gotov is restored before the handlers below are called, so they run in full this
            ' time.
            gotov = True
            If sreda_sost.Text = "Пар" Then
                ' For saturated steam the K field is hidden. P1_TextChanged is run so that the
                ' temperature is derived from the inlet pressure.
                If sreda.Text = "Насыщенный водяной пар" Then
                    Label_K.Visible = False
                    K.Visible = False
                    P1_TextChanged(Nothing, Nothing)
                Else
                    Label_K.Visible = True
                    K.Visible = True
                End If
                ' The dryness fraction field is hidden only for superheated steam. It is shown for
                ' every other medium in the "Пар" state.
                If sreda.Text = "Перегретый водяной пар" Then
                    Label_Степень_сухости_пара.Visible = False
                    Степень_сухости_пара.Visible = False
                Else
                    Label_Степень_сухости_пара.Visible = True
                    Степень_сухости_пара.Visible = True
                End If
            End If

            ' These handlers are called explicitly because Pkr_TextChanged and t_TextChanged did
            ' nothing while gotov was False during the fill.
            Pnp_TextChanged(Nothing, Nothing)
            Pkr_TextChanged(Nothing, Nothing)
            t_TextChanged(Nothing, Nothing)
        End If
    End Sub

    Private Sub P1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P1.TextChanged
        Сбросить_поля_результатов()
        ' The pressure is converted to Pa in the chosen unit. A gauge reading is then made
        ' absolute by adding the atmospheric field. For example, if the conversion gives 100000
        ' and the atmospheric field holds 101325, the result is 201325 Pa.
        If IsNumeric(P1.Text) Then
            mnemo_P1.Text = P1.Text
            СИ_Давление_на_входе.Text = преобразовать_давление_в_Па(P1.Text, P1_ediz.Text)
            If P1_tip_davlen.Text = "Давление на входе избыточное" Then
                СИ_Давление_на_входе.Text = CDbl(СИ_Давление_на_входе.Text) + CDbl(СИ_Давление_атмосферное.Text)
            End If
        End If
        ' A negative absolute pressure leaves a message and skips si(). If P1 is not numeric, this
        ' check uses whatever value the SI field already held.
        If (IsNumeric(СИ_Давление_на_входе.Text)) AndAlso (CDbl(СИ_Давление_на_входе.Text) < 0) Then
            rez_prim.Text = "Абсолютное давление должно быть больше 0."
            Exit Sub
        End If
        If gotov = True Then
            If (sreda.Text = "Насыщенный водяной пар") AndAlso (IsNumeric(СИ_Давление_на_входе.Text)) AndAlso (CDbl(СИ_Давление_на_входе.Text) > 0) Then
                ' gotov is cleared so that writing t does not let t_TextChanged recompute the
                ' pressure from temperature, which would bounce back here.
                gotov = False
                ' The SI pressure is passed in kPa (Pa / 1000). The result is rounded to 5
                ' decimals and 273.15 is added, so the function's result is treated as Celsius and
                ' tk holds kelvin.
                tk.Text = Round(temper_nash_para_ot_davlen(CDbl(СИ_Давление_на_входе.Text) / 1000), 5) + 273.15
                If t_ediz.Text = "K" Then
                    t.Text = tk.Text
                Else
                    ' t is shown in the unit the user selected, taken from the kelvin value in tk.
                    t.Text = CDbl(tk.Text) - 273.15
                End If
                gotov = True
            End If
            si()
        End If
    End Sub

    Private Sub Pnp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pnp.TextChanged
        Сбросить_поля_результатов()
        ' This handler does not check gotov, so it converts even while sreda_Change is filling
        ' fields.
        If IsNumeric(Pnp.Text) Then
            СИ_Давление_насыщенных_паров.Text = преобразовать_давление_в_Па(Pnp.Text, Pnp_ediz.Text)
        End If
    End Sub
    Private Sub Pkr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pkr.TextChanged
        Сбросить_поля_результатов()
        ' While gotov is False this handler does nothing, which is why sreda_Change calls it again
        ' afterwards.
        If gotov = True Then
            If IsNumeric(Pkr.Text) Then
                СИ_Критическое_давление.Text = преобразовать_давление_в_Па(Pkr.Text, Pkr_ediz.Text)
            End If
        End If
    End Sub
    Private Sub t_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t.TextChanged 'Температура рабочая на входе
        Сбросить_поля_результатов()
        ' The message is cleared first, so an earlier range or pressure warning does not stay
        ' after a valid entry.
        rez_prim.Text = ""
        If IsNumeric(t.Text) Then
            mnemo_T1.Text = t.Text
            ' tk always holds kelvin. Celsius input is shifted by 273.15, so 20 C becomes 293.15.
            If t_ediz.Text = "K" Then
                tk.Text = t.Text
            Else
                tk.Text = CDbl(t.Text) + 273.15
            End If
        End If
        ' If the absolute temperature is outside 0..647, a message is set and si() is skipped.
        ' CDbl(tk.Text) requires tk to be numeric here.
        If (0 < CDbl(tk.Text)) And (CDbl(tk.Text) < 647) Then
        Else
            rez_prim.Text = "Температура абсолютная должна быть в диапазоне 0...647 градусов."
            Exit Sub
        End If
        If gotov = True Then
            If (sreda.Text = "Насыщенный водяной пар") Then
                ' gotov is cleared so that writing the inlet pressure cannot start
                ' P1_TextChanged's temperature-from-pressure path, which would form a loop.
                gotov = False
                If (IsNumeric(tk.Text)) AndAlso ((0 < CDbl(tk.Text)) And (CDbl(tk.Text) < 647.15)) Then
                    СИ_Давление_на_входе.Text = Round(davlen_nash_para_ot_temper(tk.Text), 5) * 1000000
                    P1_ediz_TextChanged(Nothing, Nothing)
                End If
                gotov = True
            End If
            ' si() runs only when gotov is True and the temperature passed the range check.
            si()
        End If
    End Sub


End Class
