''' <summary>
''' Exercises the main form's settings rules by setting controls on the UI thread and checking how
''' the dependent controls react. The single test runs the rules one after another, so each step
''' starts from the state the earlier steps left. The firmware string in softwareversie changes
''' which options may be combined. IgnoreChange and DemoMode are switched on to check that an edit
''' then starts no warning timer and enables no send button.
''' </summary>
Public Class RulesTests
    <Fact>
    Public Sub SettingRulesFollowTheirBoxes()
        OnUi(Sub()
                 LoadMain()
                 main.GroupBoxSettings.Enabled = True
                 ' Under ts2.10, checking current source after voltage follower is expected to
                 ' clear the follower, disable pin 1, the AANUIT input choice and dual mode slave,
                 ' and enable sending.
                 main.softwareversie = "ts2.10"
                 main.CheckBoxVoltageFollower.Checked = True
                 main.CheckBoxCurrentSource.Checked = True
                 Assert.Equal({False, False, False, False, True},
                              {main.CheckBoxVoltageFollower.Checked, main.CheckBoxPin1.Enabled, main.RadioButtonAANUITInput.Enabled,
                               main.RadioButtonConverterDualModeSlave.Enabled, main.ButtonSendSettings.Enabled})
                 ' Current source is cleared before the firmware switches to v1.08; under v1.08
                 ' neither current source nor voltage follower is expected to stay checked, and
                 ' pin 1 stays enabled.
                 main.CheckBoxCurrentSource.Checked = False
                 main.softwareversie = "v1.08"
                 main.CheckBoxCurrentSource.Checked = True
                 main.CheckBoxVoltageFollower.Checked = True
                 Assert.Equal({False, False}, {main.CheckBoxCurrentSource.Checked, main.CheckBoxVoltageFollower.Checked})
                 Assert.True(main.CheckBoxPin1.Enabled)

                 main.CheckBoxPin2.Checked = True
                 ' With VictronBMS checked, pin 2 is expected unchecked and disabled, with its
                 ' block label shown.
                 main.CheckBoxVictronBMS.Checked = True
                 Assert.Equal({False, False, True}, {main.CheckBoxPin2.Checked, main.CheckBoxPin2.Enabled, main.LabelPin2BlockActive.Visible})

                 main.TextBoxPin2Inschakelvertraging.Text = "300"
                 ' 300 is over 255, so the box is expected to be clamped to 255.
                 Assert.Equal("255", main.TextBoxPin2Inschakelvertraging.Text)
                 main.CheckBoxTProtect.Checked = True
                 main.TextBoxTProtectTemp1.Text = "50"
                 main.TextBoxTProtectTemp2.Text = "10"
                 ' Temp1 50 over Temp2 10 passes; lowering Temp1 to 5 puts it under Temp2, and
                 ' exactly one message is expected.
                 main.TextBoxTProtectTemp1.Text = "5"
                 Assert.Equal({"Temperature theshold 1 (current limitation) must be higher than temperature threshold 2 (converter switch off)."}, Messages)
                 main.CheckBoxOnOffInputVoltage.Checked = True
                 main.RadioButtonConverterDualModeSlave.Checked = True
                 Assert.Equal({True, True, True}, {main.PanelTProtect.Enabled, main.TextBoxOnOffInputVoltage.Enabled, main.TextBoxCurrentthr.Visible})

                 ' With IgnoreChange set, a Vout edit must not start the warning timer. Once it is
                 ' cleared, an edit starts the timer, and after the flash count runs down to 0 the
                 ' Vout warning label is expected to be visible.
                 main.IgnoreChange = True
                 main.TextBoxVoutSet.Text = "13"
                 Assert.False(main.TimerWarning.Enabled)
                 main.IgnoreChange = False
                 main.TextBoxVoutSet.Text = "14"
                 Assert.True(main.TimerWarning.Enabled)
                 Pump(Function() main.LabelWarningFlashNum = 0)
                 Assert.True(main.LabelWarningVout.Visible)

                 main.ButtonSendSettings.Enabled = False
                 ' In demo mode an edit is expected to leave sending disabled.
                 main.DemoMode = True
                 main.TextBoxHyst.Text = "1"
                 Assert.False(main.ButtonSendSettings.Enabled)
             End Sub)
    End Sub
End Class
