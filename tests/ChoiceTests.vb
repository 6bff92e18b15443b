Imports KVCalc

''' <summary>
''' Each test shows a Form_KV and changes one combo box or text box at a time. It then checks the
''' values, lists and frames that the form fills in by itself in response.
''' </summary>
Public Class ChoiceTests
    <Fact>
    Public Sub Medium_ShowsStoredPropertiesAndItsFrame()
        Using f As New Form_KV()
            f.Show()
            f.sreda.Text = "Воздух"
            ' These are the stored properties of air. The expected strings use a decimal comma, so
            ' they hold only where the form formats numbers that way.
            Assert.Equal({"0,001293", "38,4", "1", "1,4", "120", "291,15"}, {f.p.Text, f.Pkr.Text, f.K.Text, f.a.Text, f.Постоянная_сазерленда.Text, f.Температура_Т0.Text})
            ' Viscosity is compared by range rather than by text, because the form computes it
            ' instead of reading it from storage.
            Assert.InRange(CDbl(f.m.Text), 0.0195, 0.02)
            Assert.True(f.Frame_gaz.Visible)
            Assert.False(f.Степень_сухости_пара.Visible)

            f.sreda_sost.Text = "Жидкость"
            ' Once the state is liquid, the medium list holds exactly these two entries, in this
            ' order.
            Assert.Equal({"Вода (H2O)", "Мазут М-40"}, f.sreda.Items.Cast(Of Object).Select(Function(i) CStr(i)))
            f.sreda.Text = "Мазут М-40"
            Assert.Equal({"0,921", "15", "0,01"}, {f.p.Text, f.Pkr.Text, f.Pnp.Text})
            ' With the density cleared and the temperature set to 90, the working density in p_rab
            ' must equal its copy in Плотность_рабочая1.
            f.p.Text = ""
            f.t.Text = "90"
            Assert.Equal(f.p_rab.Text, f.Плотность_рабочая1.Text)
            Assert.True(f.Frame_jidkost.Visible)
            Assert.False(f.Frame_gaz.Visible)

            f.sreda_sost.Text = "Пар"
            f.sreda.Text = "Насыщенный водяной пар"
            Assert.True(f.Степень_сухости_пара.Visible)
            Assert.False(f.K.Visible)
            ' The test never sets t, so choosing saturated steam must make the form fill in a
            ' temperature between 165 and 172.
            Assert.InRange(CDbl(f.t.Text), 165, 172)
            f.sreda.Text = "Перегретый водяной пар"
            Assert.False(f.Степень_сухости_пара.Visible)
            Assert.True(f.K.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ValveType_FillsItsCoefficients()
        Using f As New Form_KV()
            f.Show()
            f.vid_reg_organa.Text = "Кран шаровой"
            ' Choosing a valve type fills all six coefficient boxes at once.
            Assert.Equal({"0,08", "0,6", "0,3", "0,98", "0,9", "0,25"}, {f.Kvusl_d2.Text, f.Fl.Text, f.Xt.Text, f.Fd.Text, f.Fs1.Text, f.Kc.Text})
        End Using
    End Sub

    <Fact>
    Public Sub Units_ShowTheSamePhysicalValue()
        Using f As New Form_KV()
            f.Show()
            f.sreda.Text = "Воздух"
            f.P1_ediz.Text = "МПа"
            ' The default pressure of 7 at becomes 7 × 0,0980665 = 0,6864655 MPa.
            Assert.Equal("0,6864655", f.P1.Text)
            f.P1_tip_davlen.Text = "Давление на входе абсолютное"
            ' The absolute value is 0,10132426913 MPa above the excess value shown before it.
            Assert.Equal("0,78778976913", f.P1.Text)
            f.P1_tip_davlen.Text = "Давление на входе избыточное"
            f.P1_ediz.Text = "ат (кгс/см2)"
            Assert.Equal("7", f.P1.Text)
            f.t_ediz.Text = "K"
            ' Changing the unit to K turns 50 into 50 + 273,15 = 323,15, and changing back to C
            ' restores 50.
            Assert.Equal("323,15", f.t.Text)
            f.t_ediz.Text = "C"
            Assert.Equal("50", f.t.Text)
            f.p_ediz.Text = "кг/м3"
            ' The density of 0,001293 shown earlier reads 1,293 in kg/m3, which is a factor of
            ' 1000.
            Assert.Equal("1,293", f.p.Text)
            Dim mu As String = f.СИ_Динамическая_вязкость.Text
            f.m_ediz.Text = "Па*с"
            Assert.Equal(mu, f.m.Text)
            f.kin_v_ediz.Text = "cS"
            ' The centistokes figure must be 100 times the SI field, compared to 9 decimal places.
            Assert.Equal(CDbl(f.СИ_Кинематическая_вязкость.Text) * 100, CDbl(f.kin_v.Text), 9)
            f.P1_tip_davlen.Text = "Давление на входе абсолютное"
            f.P1.Text = "1"
            Assert.InRange(CDbl(f.kin_v.Text), 10, 30)
            f.P2.Text = "2"
            ' P2 = 2 at gives 2 × 98066,5 = 196133 Pa, plus 101324,26913 Pa, which is the same
            ' offset as in the MPa check. So the outlet pressure still gets the offset even though
            ' the inlet type now reads absolute.
            Assert.Equal("297457,26913", f.СИ_Давление_на_выходе.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FlowKind_OffersItsUnitsAndConverts()
        Using f As New Form_KV()
            f.Show()
            f.sreda.Text = "Воздух"
            f.Q_tip_rashoda.Text = "Нормированный расход"
            Assert.Equal({"нм3/ч", "нл/с"}, f.Q_edizm.Items.Cast(Of Object).Select(Function(i) CStr(i)))
            ' A mass flow of 20 becomes 20 / 1,293 in normalised volume, matched to 9 decimal
            ' places.
            Assert.Equal(20 / 1.293, CDbl(f.Q.Text), 9)
            f.Q_tip_rashoda.Text = "Массовый расход"
            Assert.Equal("20", f.Q.Text)
            f.Q_edizm.Text = "т/ч"
            ' 20 kg/h shows as 0,02 t/h.
            Assert.Equal("0,02", f.Q.Text)
            f.sreda_sost.Text = "Жидкость"
            ' For a liquid, only two flow kinds are offered.
            Assert.Equal(2, f.Q_tip_rashoda.Items.Count)
        End Using
    End Sub
End Class
