Imports KVCalc

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The form tests share the registry and the open-forms list, so test parallelisation is turned off
''' for the whole assembly.
''' </summary>
Public Class FormTests
    <Fact>
    Public Sub Start_OpensWindowWithTrialDaysListsAndDefaults()
        Using f As New Form_KV()
            f.Show()
            ' The title shows 60 or 61 remaining trial days, depending on how check_trial counts
            ' the current day.
            Assert.Matches("^KVCalc   Пробный период \(осталось дней\): (60|61)$", f.Text)
            Assert.Equal({"Газ", "Жидкость", "Пар"}, f.sreda_sost.Items.Cast(Of Object).Select(Function(i) CStr(i)))
            Assert.Equal("Газ", f.sreda_sost.Text)
            Assert.Equal(6, f.sreda.Items.Count)
            Assert.Equal("Азот (N2)", f.sreda.Text)
            Assert.Equal(6, f.vid_reg_organa.Items.Count)
            ' At start, D1 offers 16 diameters. A sizing run can narrow this, as the sizing tests
            ' show with 13.
            Assert.Equal(16, f.D1.Items.Count)
            Assert.Equal(10, f.P1_ediz.Items.Count)
            Assert.Equal({"50", "7", "4", "20"}, {f.t.Text, f.P1.Text, f.P2.Text, f.Q.Text})
            Assert.True(f.Frame_gaz.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Trial_ExpiredEndDateGivesNoDays()
        Const key As String = "HKEY_CURRENT_USER\Software\Microsoft\MSCF"
        Using f As New Form_KV()
            ' This first call runs the trial check before the stored value is saved.
            f.check_trial()
            Dim kept As Object = My.Computer.Registry.GetValue(key, "PathV", Nothing)
            Try
                ' An end date three days in the past gives 0 days.
                My.Computer.Registry.SetValue(key, "PathV", f.shifr_date(Format(Date.Now.AddDays(-3), "ddMMyyyy")))
                Assert.Equal(0, f.check_trial())
                My.Computer.Registry.SetValue(key, "PathV", f.shifr_date(Format(Date.Now.AddDays(11), "ddMMyyyy")))
                ' An end date 11 days ahead gives 10.
                Assert.Equal(10, f.check_trial())
            Finally
                ' The previous value is written back only if one existed, so a missing value stays
                ' missing.
                If kept IsNot Nothing Then My.Computer.Registry.SetValue(key, "PathV", kept)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub HelpButton_OpensDescriptionsAndOkClosesIt()
        Using f As New Form_KV()
            f.Show()
            Dim shown As Form = Nothing
            ' This WinForms timer ticks on the UI thread while the modal dialog's message loop
            ' runs. It finds the dialog and presses OK, which lets the blocked Invoke call return.
            Dim timer As New Timer() With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    Dim d = Application.OpenForms.OfType(Of Dialog_descriptions)().FirstOrDefault()
                    If d IsNot Nothing Then
                        timer.Stop()
                        shown = d
                        d.OK_Button.PerformClick()
                    End If
                End Sub
            timer.Start()
            Dim e As New ComponentModel.CancelEventArgs()
            ' OnHelpButtonClicked is protected, so it is reached through reflection.
            GetType(Form).GetMethod("OnHelpButtonClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {e})
            timer.Dispose()
            Assert.NotNull(shown)
            Assert.Equal(DialogResult.OK, shown.DialogResult)
            Assert.False(shown.Visible)
            ' The form's help handler must cancel the event so that no default help action
            ' follows.
            Assert.True(e.Cancel)
        End Using
    End Sub
End Class
