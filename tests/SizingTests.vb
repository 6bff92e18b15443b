Imports KVCalc

Public Class SizingTests
    ''' <summary>
    ''' The medium is set after the state because the medium list depends on the state. The caller
    ''' owns the returned form and disposes of it.
    ''' </summary>
    Private Shared Function Open(state As String, medium As String, Q As String, P1 As String, P2 As String) As Form_KV
        Dim f As New Form_KV()
        f.Show()
        f.vid_reg_organa.Text = "Клапан односедельный"
        f.sreda_sost.Text = state
        f.sreda.Text = medium
        f.Q.Text = Q
        f.P1.Text = P1
        f.P2.Text = P2
        Return f
    End Function

    Private Shared Sub AssertSized(f As Form_KV, regime As String)
        ' This runs a sizing and checks the shared rules: the chosen Kv comes from the standard
        ' series, it is at least the calculated Kv, and both velocities are positive.
        f.CommandButton3.PerformClick()
        Assert.Equal(regime, f.rez_techenie.Text)
        Assert.True(CDbl(f.rez_Kv_rasch.Text) > 0)
        Assert.Contains(CDbl(f.rez_Kv_prin.Text), {0.1, 0.16, 0.25, 0.4, 0.63, 1, 1.6, 2.5, 4, 6.3, 10, 16, 25, 40, 63})
        Assert.True(CDbl(f.rez_Kv_prin.Text) >= CDbl(f.rez_Kv_rasch.Text))
        Assert.True(CDbl(f.skorost_V1.Text) > 0 AndAlso CDbl(f.skorost_V2.Text) > 0)
        Assert.True(f.D1.Enabled)
    End Sub

    <Fact>
    Public Sub Water_TurbulentSizing_PicksKvsDnAndPipeByVelocity()
        Using f = Open("Жидкость", "Вода (H2O)", "20000", "7", "4")
            AssertSized(f, "Турбулентный поток")
            Assert.InRange(CDbl(f.rez_Kv_rasch.Text), 11.5, 12)
            ' A calculated Kv of about 11,7 rounds up to 16 from the series. The pipe is then
            ' enlarged from DN 32 to 50 by velocity, which leaves 13 diameters in D1 and no
            ' velocity warning.
            Assert.Equal({"16", "32", "50", "50"}, {f.rez_Kv_prin.Text, f.d_usl.Text, f.D1.Text, f.D2.Text})
            Assert.Equal(13, f.D1.Items.Count)
            Assert.Equal("", f.Label_V1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FuelOil_LaminarAtSmallFlow_TransitionalAtLarge()
        Using f = Open("Жидкость", "Мазут М-40", "20", "7", "4")
            ' At a flow of 20, fuel oil is laminar and takes the smallest Kv in the series. At
            ' 20000 it turns transitional.
            AssertSized(f, "Ламинарное течение")
            Assert.Equal("0,1", f.rez_Kv_prin.Text)
            f.Q.Text = "20000"
            AssertSized(f, "Переходное течение")
        End Using
    End Sub

    <Fact>
    Public Sub Water_FlashingAboveDpkr_CavitationBelowIt()
        Using f = Open("Жидкость", "Вода (H2O)", "20000", "10", "0")
            AssertSized(f, "Область вскипания")
            ' The first seven characters, "Kv_vsk=", are stripped, and the rest is rounded to 5
            ' places. Once D1 matches the valve DN, this value must equal the calculated Kv.
            Dim flashing As String = f.ListBox1.Items.Cast(Of Object).Select(Function(i) CStr(i)).First(Function(s) s.StartsWith("Kv_vsk="))
            f.D1.Text = f.d_usl.Text
            Assert.Equal(f.rez_Kv_rasch.Text, CStr(Math.Round(CDbl(flashing.Substring(7)), 5)))
            f.t.Text = "20"
            f.P2.Text = "2"
            ' At 20 °C with P2 = 2, the regime turns to cavitation and the calculated Kv reads 0.
            f.CommandButton3.PerformClick()
            Assert.Equal("Область кавитации", f.rez_techenie.Text)
            Assert.Equal("0", f.rez_Kv_rasch.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Air_CriticalAndNonCriticalFlow()
        Using f = Open("Газ", "Воздух", "500", "7", "0")
            AssertSized(f, "Критическое течение")
            ' With P2 = 0, the flow is critical. The second log line holds Fa=1 and the chosen Kv
            ' is 4.
            Assert.Equal({"Fa=1", "4"}, {CStr(f.ListBox1.Items(1)), f.rez_Kv_prin.Text})
            f.P2.Text = "6"
            AssertSized(f, "Турбулентный поток")
            Dim kv As Double = CDbl(f.rez_Kv_rasch.Text)
            f.D1.Text = "150"
            ' A 150 pipe around the same valve raises the calculated Kv.
            Assert.True(CDbl(f.rez_Kv_rasch.Text) > kv)
        End Using
    End Sub

    <Fact>
    Public Sub NaturalGas_UsesItsOwnPropertyMethod()
        Using f = Open("Газ", "Природный газ (CH4)", "500", "7", "4")
            ' Unlike air, natural gas gets a K other than 1 from its own property method.
            Assert.NotEqual("1", f.K.Text)
            AssertSized(f, "Турбулентный поток")
            Assert.InRange(CDbl(f.m.Text), 0.008, 0.02)
            Dim index As String = f.a.Text
            Assert.InRange(CDbl(index), 1.2, 1.4)
            f.p_ediz.Text = "кг/м3"
            AssertSized(f, "Турбулентный поток")
            ' Changing the density unit and sizing again leaves the index in a unchanged.
            Assert.Equal(index, f.a.Text)
            f.P1.Text = "4"
            Assert.InRange(CDbl(f.m.Text), 0.008, 0.02)
            f.P1.Text = "69"
            ' At P1 = 69, K falls to between 0,9 and 0,93.
            Assert.InRange(CDbl(f.K.Text), 0.9, 0.93)
        End Using
    End Sub

    <Fact>
    Public Sub Steam_SaturatedAndSuperheated()
        Using f = Open("Пар", "Насыщенный водяной пар", "500", "7", "4")
            AssertSized(f, "Турбулентный поток")
            Dim saturated As Double = CDbl(f.rez_Kv_rasch.Text)
            f.sreda.Text = "Перегретый водяной пар"
            f.t.Text = "250"
            AssertSized(f, "Турбулентный поток")
            ' Superheated steam at 250 must size differently from saturated steam.
            Assert.NotEqual(saturated, CDbl(f.rez_Kv_rasch.Text))
            f.P1_tip_davlen.Text = "Давление на входе абсолютное"
            f.P1.Text = "8"
            Assert.InRange(CDbl(f.kin_v.Text), 0.000001, 0.00001)
        End Using
    End Sub

    <Fact>
    Public Sub AnotherPipeDn_RecalculatesKvWithPipingFactor_AndChecksVelocity()
        Using f = Open("Жидкость", "Вода (H2O)", "20000", "7", "4")
            ' With automatic DN choice off, the pipe stays at the valve's DN 32, and the velocity
            ' there is flagged as too high.
            f.Авт_подобрать_Ду_от_скорости.Checked = False
            f.CommandButton3.PerformClick()
            Assert.Equal({"32", "32"}, {f.D1.Text, f.d_usl.Text})
            Dim kv As Double = CDbl(f.rez_Kv_rasch.Text)
            Assert.False(f.Диффузор_левый.Visible)
            Assert.Equal("Скорость большая", f.Label_V1.Text)
            f.D1.Text = "80"
            Assert.True(CDbl(f.rez_Kv_rasch.Text) > kv)
            ' Widening D1 to 80 raises Kv through the piping factor. It shows only the left
            ' diffuser and clears the velocity warning.
            Assert.True(f.Диффузор_левый.Visible)
            Assert.False(f.Диффузор_правый.Visible)
            Assert.Equal("", f.Label_V1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SiFlow_CarriesIntoWorkingFlow()
        Using f = Open("Газ", "Воздух", "20", "7", "4")
            f.Q_edizm.Text = "т/ч"
            f.Q.Text = "5"
            ' 5 t/h appears as 5000 kg/h, both in the SI field and in the working flow.
            Assert.Equal({"5000", "5000"}, {f.СИ_Расход_кг_ч.Text, f.Qrab.Text})
        End Using
    End Sub

    <Fact>
    Public Sub InputErrors_LeaveTheirNote()
        Using f = Open("Жидкость", "Вода (H2O)", "20", "7", "4")
            f.t.Text = "400"
            ' Each invalid input leaves its own note in rez_prim. The text shows water temperature
            ' checked against 0...647, and an excess pressure of -2 that gives a non-positive
            ' absolute pressure.
            Assert.Equal("Температура абсолютная должна быть в диапазоне 0...647 градусов.", f.rez_prim.Text)
            f.t.Text = "20"
            f.P1.Text = "-2"
            Assert.Equal("Абсолютное давление должно быть больше 0.", f.rez_prim.Text)
        End Using
    End Sub
End Class
