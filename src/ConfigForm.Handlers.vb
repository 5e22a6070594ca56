' Reacts to the configuration window's controls and talks to the converter over a serial port.
' Change handlers return early while IgnoreChange is set; otherwise, outside DemoMode, they enable
' ButtonSendSettings and ButtonRefresh. Hover handlers put HelpText(n) into TextBoxHelp, and
' several controls share one index; button and tool-strip clicks set a boolean such as
' RequestSendSettings. CommS writes a message and pumps the message loop until the DataReceived
' handler, through Ontvangst, RecCount and Recbuf, has delivered enough bytes or TimRecTimeout
' sets RecTimeOut. TimDelay, TimerStatus and TimRecTimeout are one-shot: their Tick handlers
' switch the timer off and set a flag.
Imports System.IO.Ports
Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices

Partial Public Class ConfigForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Current source and voltage follower exclude each other, so checking this box first unchecks
    ''' the voltage follower. That raises the voltage follower's handler, whose unchecked branch
    ''' re-enables the on/off radio buttons, Pin 1 and dual mode. The disabling below must therefore
    ''' come after that call, or it would be undone. If the other box was already unchecked, setting
    ''' it to False raises no event.
    ''' </summary>
    Private Sub CheckBoxCurrentSource_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxCurrentSource.CheckedChanged
        ' While IgnoreChange is set nothing here runs, not even the unchecking of the voltage
        ' follower.
        If IgnoreChange Then Exit Sub

        If CheckBoxCurrentSource.Checked = True Then 'only TS version
            CheckBoxVoltageFollower.Checked = False
            ' Lets pending window messages, including repaints from the change just made, run
            ' before the controls are switched; any queued clicks also run at this point.
            Application.DoEvents()
            ' Mid(…, 1, 2) takes the first two characters of the firmware string; a one-character
            ' string gives just that character, so it can't match "ts".
            If Mid(softwareversie, 1, 2) = "ts" Then         'TS converter only
                RadioButtonAANUITInput.Enabled = False
                RadioButtonAANUITTril.Enabled = False
                RadioButtonAANUITInput.Checked = False
                RadioButtonAANUITTril.Checked = False
                ' Unchecking the on/off voltage box raises its CheckedChanged, which also disables
                ' TextBoxOnOffInputVoltage and TextBoxOnOffInputHys.
                CheckBoxOnOffInputVoltage.Enabled = False : CheckBoxOnOffInputVoltage.Checked = False
                ' Pin 1 is unchecked and relabelled as an analog input; the Else branch below
                ' restores the output label but leaves the box unchecked.
                CheckBoxPin1.Checked = False : CheckBoxPin1.Enabled = False : CheckBoxPin1.Text = "Pin 1 = analog input (purple wire)"
                RadioButtonConverterDualModeMaster.Enabled = False
                RadioButtonConverterDualModeSlave.Enabled = False
            Else
                ' Firmware without the "ts" prefix can't use this mode. Unchecking the box here
                ' raises this handler again, whose Else branch re-enables the controls, and both
                ' passes then enable the send and refresh buttons. Example: with softwareversie =
                ' "v2.1" the box springs back to unchecked at once.
                CheckBoxCurrentSource.Checked = False
            End If
        Else
            ' Runs on every uncheck, including the one caused by checking the voltage follower;
            ' CheckBoxOnOffInputVoltage is left as it is here.
            RadioButtonAANUITInput.Enabled = True
            RadioButtonAANUITTril.Enabled = True

            CheckBoxPin1.Enabled = True : CheckBoxPin1.Text = "Pin 1 = output 1 (purple wire)"
            RadioButtonConverterDualModeMaster.Enabled = True
            RadioButtonConverterDualModeSlave.Enabled = True
        End If
        ' Any change marks the settings as changed by enabling Send and Refresh, even one undone
        ' above; demo mode leaves both buttons as they are.
        If Not DemoMode Then
            ButtonSendSettings.Enabled = True
            ButtonRefresh.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Mirror of CheckBoxCurrentSource_CheckedChanged with the two boxes swapped. It has no
    ''' IgnoreChange test, so its control changes and the button enabling also take place while
    ''' IgnoreChange is set.
    ''' </summary>
    Private Sub CheckBoxVoltageFollower_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxVoltageFollower.CheckedChanged
        If CheckBoxVoltageFollower.Checked = True Then 'only TS version
            ' If the current source box was checked, its handler runs its Else branch now and
            ' re-enables controls that the branch below then disables again.
            CheckBoxCurrentSource.Checked = False
            Application.DoEvents()
            If Mid(softwareversie, 1, 2) = "ts" Then         'TS converter only
                RadioButtonAANUITInput.Enabled = False
                RadioButtonAANUITTril.Enabled = False
                RadioButtonAANUITInput.Checked = False
                RadioButtonAANUITTril.Checked = False
                CheckBoxOnOffInputVoltage.Enabled = False : CheckBoxOnOffInputVoltage.Checked = False
                CheckBoxPin1.Checked = False : CheckBoxPin1.Enabled = False : CheckBoxPin1.Text = "Pin 1 = analog input (purple wire)"
                RadioButtonConverterDualModeMaster.Enabled = False
                RadioButtonConverterDualModeSlave.Enabled = False
            Else
                ' Non-"ts" firmware: this raises the handler again with the box unchecked, so its
                ' Else branch restores the controls.
                CheckBoxVoltageFollower.Checked = False
            End If
        Else
            RadioButtonAANUITInput.Enabled = True
            RadioButtonAANUITTril.Enabled = True

            CheckBoxPin1.Enabled = True : CheckBoxPin1.Text = "Pin 1 = output 1 (purple wire)"
            RadioButtonConverterDualModeMaster.Enabled = True
            RadioButtonConverterDualModeSlave.Enabled = True
        End If
        If Not DemoMode Then
            ButtonSendSettings.Enabled = True
            ButtonRefresh.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' The Victron BMS option takes over pin 2. When checked, pin 2 becomes an input that the user
    ''' can't switch, and the index-7 labels appear. When unchecked, pin 2 is an output again and
    ''' the labels are hidden. Both branches uncheck CheckBoxPin2, which raises its CheckedChanged
    ''' only if it was checked.
    ''' </summary>
    Private Sub CheckBoxVictronBMS_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxVictronBMS.CheckedChanged
        If IgnoreChange Then Exit Sub
        If CheckBoxVictronBMS.Checked = True Then
            CheckBoxPin2.Enabled = False
            CheckBoxPin2.Text = "Pin 2 = input 2 (green wire)"
            CheckBoxPin2.Checked = False
            LabelIndex7.Visible = True
            LabelIndex7Text.Visible = True
            LabelPin2BlockActive.Visible = True
        Else
            CheckBoxPin2.Enabled = True
            CheckBoxPin2.Text = "Pin 2 = output 2 (green wire)"
            CheckBoxPin2.Checked = False
            LabelIndex7.Visible = False
            LabelIndex7Text.Visible = False
            LabelPin2BlockActive.Visible = False
            ' With the text cleared, the label shows nothing if it is made visible again before
            ' anything refills it.
            LabelPin2BlockActive.Text = ""

        End If
        If Not DemoMode Then
            ButtonSendSettings.Enabled = True
            ButtonRefresh.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Skipped while IgnoreChange is set; otherwise, outside demo mode, it only enables Send and
    ''' Refresh. The meaning of the pin is switched by the BMS and mode handlers.
    ''' </summary>
    Private Sub CheckBoxPin1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxPin1.CheckedChanged
        If IgnoreChange Then Exit Sub
        If DemoMode = False Then
            ButtonSendSettings.Enabled = True
            ButtonRefresh.Enabled = True
        End If
    End Sub

    Private Sub CheckBoxPin2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxPin2.CheckedChanged
        If IgnoreChange Then Exit Sub
        If DemoMode = False Then
            ButtonSendSettings.Enabled = True
            ButtonRefresh.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' One-shot timer that ends the highlight of TextBoxMaxStroom. Its colors are copied from
    ''' TextBoxMaxInStroom, so the box returns to whatever look the neighbouring box has, not to
    ''' fixed colors.
    ''' </summary>
    Private Sub TimerImax_Tick(sender As Object, e As EventArgs) Handles TimerImax.Tick
        TimerImax.Enabled = False
        TimerImax.Stop()
        TextBoxMaxStroom.ForeColor = TextBoxMaxInStroom.ForeColor
        TextBoxMaxStroom.BackColor = TextBoxMaxInStroom.BackColor
    End Sub

    ''' <summary>
    ''' Only sets RequestOptions and returns, so the click itself does no work.
    ''' </summary>
    Private Sub OptionsToolStripButton_Click(sender As Object, e As EventArgs) Handles OptionsToolStripButton.Click
        RequestOptions = True
    End Sub

    ''' <summary>
    ''' Pin 2 switch-on delay: the change is marked like other settings, then the value is capped at
    ''' 255.
    ''' </summary>
    Private Sub TextBoxPin2Inschakelvertraging_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPin2Inschakelvertraging.TextChanged
        If IgnoreChange Then Exit Sub
        If DemoMode = False Then
            ButtonSendSettings.Enabled = True
            ButtonRefresh.Enabled = True

        End If
        ' Val reads the leading number, so "300" becomes "255", while "abc" (Val 0) and negative
        ' values stay unchanged. Setting Text raises TextChanged again; on that pass Val is 255,
        ' which is not above 255, so the recursion stops after one level.
        If Val(TextBoxPin2Inschakelvertraging.Text) > 255 Then TextBoxPin2Inschakelvertraging.Text = "255"
    End Sub

    Private Sub TextBoxPin2Uitschakelvertraging_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPin2Uitschakelvertraging.TextChanged
        If IgnoreChange Then Exit Sub
        If DemoMode = False Then
            ButtonSendSettings.Enabled = True
            ButtonRefresh.Enabled = True
        End If
        ' Same cap as the switch-on delay: "999" becomes "255", and the nested TextChanged pass
        ' ends because 255 is not above 255.
        If Val(TextBoxPin2Uitschakelvertraging.Text) > 255 Then TextBoxPin2Uitschakelvertraging.Text = "255"
    End Sub

    ''' <summary>
    ''' SerialPort raises this on a secondary thread, not the UI thread, and CommS also calls it
    ''' directly under Mono. Each call overwrites Recbuf from index 0 with every waiting byte,
    ''' stores their number in RecCount, then sets Ontvangst. CommS must copy the bytes out before
    ''' the next call overwrites them.
    ''' </summary>
    Public Sub SerPort_DataReceived(sender As Object,
                                    e As SerialDataReceivedEventArgs) Handles SerPort.DataReceived
        Try
            'Data from the device
            If e.EventType = SerialData.Eof Then Exit Sub
            ' BytesToRead is read once. Bytes that arrive during the loop wait for the next event
            ' or the next CommS poll.
            RecCount = SerPort.BytesToRead
            For i As Integer = 1 To RecCount
                Recbuf(i - 1) = SerPort.ReadByte
            Next
            ' Set last, after RecCount and Recbuf are written, because CommS tests only this flag
            ' before reading the batch.
            Ontvangst = True
        Catch ex As Exception
            ' Any error, such as a port closed during the read, ends the call with Ontvangst
            ' unchanged. CommS then sees no data from this event and may reach its timeout.
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Waits d milliseconds while keeping the window responsive; TimDelay_Tick sets
    ''' TimDelayTimeOut, which ends the loop. d must be at least 1, because a Windows Forms Timer
    ''' rejects a smaller Interval. Once ApplicationIsClosing is set, it returns early with the
    ''' timer still running.
    ''' </summary>
    Public Sub Wacht(d As Integer)
        TimDelay.Interval = d
        TimDelay.Enabled = True
        TimDelay.Start()
        ' Clearing the flag after Start still works: a Windows Forms Timer ticks through the
        ' message loop, so TimDelay_Tick can't run before the first DoEvents below.
        TimDelayTimeOut = False
        ' Each pass handles window messages, so clicks and other timer ticks are processed inside
        ' this wait.
        Do
            Application.DoEvents()
            If ApplicationIsClosing Then Exit Sub
        Loop Until TimDelayTimeOut
    End Sub

    ''' <summary>
    ''' Sends Message to the converter, each character as one byte, and waits up to TimeOut ms,
    ''' keeping the window responsive, until ReplyLength bytes have come. Returns True with the
    ''' reply in Recbuf(0 to ReplyLength - 1). The port is opened here when it is closed.
    ''' </summary>
    Public Function CommS(ReplyLength As Integer, Adres As Integer, TimeOut As Integer, Message As String) As Boolean
        ' Adres names the processor that answers (1: "ts" firmware, 0: older firmware); the
        ' replies carry no address, so only their length is checked.
        Dim Reply(ReplyLength - 1) As Byte
        ' Counts the bytes received so far. It can grow past ReplyLength, because bytes beyond the
        ' reply are counted but not stored.
        Dim Count As Integer = 0
        Try
            ' While the port is open these lines are skipped, so a changed ComPoort or
            ' BaudRateValue is not applied here until the port has been closed. Example: ComPoort
            ' 3 gives "COM3".
            If SerPort.IsOpen = False Then
                SerPort.PortName = "COM" & ComPoort
                SerPort.BaudRate = BaudRateValue
                SerPort.Open()
            End If
            ' An empty Message gives a zero-length array: nothing is written, but the wait below
            ' still runs.
            Dim Bytes(Message.Length - 1) As Byte
            For i As Integer = 0 To Message.Length - 1
                ' AscW gives the UTF-16 code of the character, and And 255 keeps its low byte.
                ' ChrW(200) gives 200, while U+0141 (321) gives 65. Characters above 255 raise no
                ' error; they are sent as their low byte.
                Bytes(i) = AscW(Message(i)) And 255
            Next
            ' Cleared before writing, so a batch flagged before this message went out isn't taken
            ' as part of its reply.
            Ontvangst = False
            SerPort.Write(Bytes, 0, Bytes.Length)
        Catch ex As Exception
            ' A failed open or write closes the port, so the next call reopens it with the current
            ' ComPoort and BaudRateValue; an error while closing is ignored.
            Try
                If SerPort.IsOpen Then SerPort.Close()
            Catch
            End Try
            ' SkipTimeoutMessage suppresses both this message box and the timeout box below; False
            ' is returned either way.
            If SkipTimeoutMessage = False Then MsgBox("COM" & ComPoort & " could not be used: " & ex.Message, MsgBoxStyle.Exclamation)
            Return False
        End Try
        ' Cleared before the timer starts; TimRecTimeout_Tick sets it after TimeOut ms, and the
        ' loop below reads it.
        RecTimeOut = False
        TimRecTimeout.Interval = TimeOut
        TimRecTimeout.Enabled = True
        Do
            Application.DoEvents()
            ' Mono raises no DataReceived on Linux: the waiting bytes are handed to the handler here.
            If MonoRuntime And Ontvangst = False Then
                Try
                    ' DataArgs works here because the handler reads only EventType, and its value
                    ' Chars passes the Eof test.
                    If SerPort.IsOpen AndAlso SerPort.BytesToRead > 0 Then SerPort_DataReceived(SerPort, DataArgs)
                Catch
                End Try
            End If
            ' Each batch is appended at position Count. Example: ReplyLength 4 with batches of 3
            ' and 3 bytes. The first batch fills Reply(0..2) and makes Count 3. The second stores
            ' one byte in Reply(3), drops two and ends Count at 6, which ends the loop.
            If Ontvangst Then
                ' Cleared before the copy so that a later batch is noticed on a following pass.
                Ontvangst = False
                For i As Integer = 0 To RecCount - 1
                    If Count < ReplyLength Then Reply(Count) = Recbuf(i)
                    Count += 1
                Next
            End If
        Loop Until Count >= ReplyLength Or RecTimeOut Or ApplicationIsClosing
        ' The loop also ends on RecTimeOut or ApplicationIsClosing, and then fewer than
        ' ReplyLength bytes may be held. With ReplyLength 0 it stops after one pass, since Count 0
        ' >= 0, and returns True with nothing copied.
        TimRecTimeout.Enabled = False
        If Count < ReplyLength Then
            ' When the application is closing, CommS returns False without this message box.
            If SkipTimeoutMessage = False And ApplicationIsClosing = False Then MsgBox("No answer from the converter (timeout).", MsgBoxStyle.Exclamation)
            Return False
        End If
        ' Only the first ReplyLength bytes go back to the start of Recbuf; entries past them keep
        ' whatever the last batch left there.
        Array.Copy(Reply, Recbuf, ReplyLength)
        Return True
    End Function

    ''' <summary>
    ''' Set by TimRecTimeout_Tick and cleared by CommS before each wait.
    ''' </summary>
    Private RecTimeOut As Boolean = False
    ''' <summary>
    ''' The type Mono.Runtime exists only under the Mono runtime, so this is True there and False
    ''' under .NET.
    ''' </summary>
    Private ReadOnly MonoRuntime As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing
    ''' <summary>
    ''' SerialDataReceivedEventArgs has no public constructor. One instance with EventType Chars is
    ''' therefore built once through its non-public constructor and reused for every direct handler
    ''' call from CommS.
    ''' </summary>
    Private ReadOnly DataArgs As SerialDataReceivedEventArgs = Activator.CreateInstance(GetType(SerialDataReceivedEventArgs),
        Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, New Object() {SerialData.Chars}, Nothing)

    ''' <summary>
    ''' One-shot: switching the timer off first keeps it from ticking again before CommS restarts it
    ''' for the next wait.
    ''' </summary>
    Private Sub TimRecTimeout_Tick(sender As Object, e As EventArgs) Handles TimRecTimeout.Tick
        TimRecTimeout.Enabled = False
        RecTimeOut = True
    End Sub



    'Help for config tab
    Private Sub LabelIndex1_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex1.MouseHover
        ' Hover help: each handler writes one entry of HelpText into TextBoxHelp, and the text
        ' stays until another control is hovered. A setting's index label, text label and input
        ' share one index; for example, LabelIndex1, LabelIndex1Text and LabelSpanningIN all show
        ' HelpText(1).
        TextBoxHelp.Text = HelpText(1)
    End Sub

    Private Sub LabelIndex1Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex1Text.MouseHover
        TextBoxHelp.Text = HelpText(1)
    End Sub

    Private Sub LabelSpanningIN_MouseHover(sender As Object, e As EventArgs) Handles LabelSpanningIN.MouseHover
        TextBoxHelp.Text = HelpText(1)
    End Sub


    Private Sub LabelIndex2_Click(sender As Object, e As EventArgs) Handles LabelIndex2.Click

    End Sub

    Private Sub LabelIndex3_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex3.MouseHover
        TextBoxHelp.Text = HelpText(3)
    End Sub

    Private Sub LabelIndex3Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex3Text.MouseHover
        TextBoxHelp.Text = HelpText(3)
    End Sub

    Private Sub LabelSpanningUIT_MouseHover(sender As Object, e As EventArgs) Handles LabelSpanningUIT.MouseHover
        TextBoxHelp.Text = HelpText(3)
    End Sub

    Private Sub LabelIndex4_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex4.MouseHover
        TextBoxHelp.Text = HelpText(4)
    End Sub

    Private Sub LabelIndex4Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex4Text.MouseHover
        TextBoxHelp.Text = HelpText(4)
    End Sub

    Private Sub LabelIuit_MouseHover(sender As Object, e As EventArgs) Handles LabelIuit.MouseHover

        TextBoxHelp.Text = HelpText(4)
        ' Also sets MouseIoutActive; leaving the label doesn't clear it.
        MouseIoutActive = True
    End Sub
    Private Sub LabelIuit_MouseLeave(sender As Object, e As EventArgs) Handles LabelIuit.MouseLeave

    End Sub

    Private Sub LabelIndex5_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex5.MouseHover
        TextBoxHelp.Text = HelpText(5)
    End Sub

    Private Sub LabelIndex5Text1_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex5Text1.MouseHover
        TextBoxHelp.Text = HelpText(5)
    End Sub

    Private Sub LabelIndex5Text2_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex5Text2.MouseHover
        TextBoxHelp.Text = HelpText(5)
    End Sub

    Private Sub LabelIndex5Text3_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex5Text3.MouseHover
        TextBoxHelp.Text = HelpText(5)
    End Sub

    ''' <summary>
    ''' The three temperature labels share index 5 with LabelIndex5.
    ''' </summary>
    Private Sub LabelTemperatuur_MouseHover(sender As Object, e As EventArgs) Handles LabelTemperatuur.MouseHover
        TextBoxHelp.Text = HelpText(5)
    End Sub

    Private Sub LabelTemperatuur2_MouseHover(sender As Object, e As EventArgs) Handles LabelTemperatuur2.MouseHover
        TextBoxHelp.Text = HelpText(5)
    End Sub

    Private Sub LabelTemperatuur3_MouseHover(sender As Object, e As EventArgs) Handles LabelTemperatuur3.MouseHover
        TextBoxHelp.Text = HelpText(5)
    End Sub

    Private Sub LabelIndex6_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex6.MouseHover
        TextBoxHelp.Text = HelpText(6)
    End Sub

    Private Sub LabelIndex6Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex6Text.MouseHover
        TextBoxHelp.Text = HelpText(6)
    End Sub

    Private Sub LabelInschakelvertraging_MouseHover(sender As Object, e As EventArgs) Handles LabelInschakelvertraging.MouseHover
        TextBoxHelp.Text = HelpText(6)
    End Sub

    Private Sub LabelIndex7_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex7.MouseHover
        TextBoxHelp.Text = HelpText(7)
    End Sub

    Private Sub LabelIndex7Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex7Text.MouseHover
        TextBoxHelp.Text = HelpText(7)
    End Sub

    Private Sub LabelPin2BlockActive_MouseHover(sender As Object, e As EventArgs) Handles LabelPin2BlockActive.MouseHover
        TextBoxHelp.Text = HelpText(7)
    End Sub

    Private Sub LabelIndex8_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex8.MouseHover
        TextBoxHelp.Text = HelpText(8)
    End Sub

    Private Sub LabelIndex8Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex8Text.MouseHover
        TextBoxHelp.Text = HelpText(8)
    End Sub

    Private Sub LabelUitschakelvertraging_MouseHover(sender As Object, e As EventArgs) Handles LabelUitschakelvertraging.MouseHover
        TextBoxHelp.Text = HelpText(8)
    End Sub

    Private Sub LabelIndex9_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex9.MouseHover
        TextBoxHelp.Text = HelpText(9)
    End Sub

    Private Sub LabelIndex9Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex9Text.MouseHover
        TextBoxHelp.Text = HelpText(9)
    End Sub

    Private Sub LabelBlokkeer_MouseHover(sender As Object, e As EventArgs) Handles LabelBlokkeer.MouseHover
        TextBoxHelp.Text = HelpText(9)
    End Sub

    ''' <summary>
    ''' Index 20 is shared by the output-voltage input, while LabelWarningVout has its own entry,
    ''' 99.
    ''' </summary>
    Private Sub LabelIndex20_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex20.MouseHover
        TextBoxHelp.Text = HelpText(20)
    End Sub

    Private Sub LabelIndex20Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex20Text.MouseHover
        TextBoxHelp.Text = HelpText(20)
    End Sub

    Private Sub TextBoxVoutSet_MouseHover(sender As Object, e As EventArgs) Handles TextBoxVoutSet.MouseHover
        TextBoxHelp.Text = HelpText(20)
    End Sub

    Private Sub LabelIndex21_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex21.MouseHover
        TextBoxHelp.Text = HelpText(21)
    End Sub

    Private Sub LabelIndex21Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex21Text.MouseHover
        TextBoxHelp.Text = HelpText(21)
    End Sub

    Private Sub TextBoxMaxInStroom_MouseHover(sender As Object, e As EventArgs) Handles TextBoxMaxInStroom.MouseHover
        TextBoxHelp.Text = HelpText(21)
    End Sub

    Private Sub LabelIndex22_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex22.MouseHover
        TextBoxHelp.Text = HelpText(22)
    End Sub

    Private Sub LabelIndex22Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex22Text.MouseHover
        TextBoxHelp.Text = HelpText(22)
    End Sub

    ''' <summary>
    ''' The maximum output current box and the temperature-control box share help index 22.
    ''' </summary>
    Private Sub TextBoxMaxStroom_MouseHover(sender As Object, e As EventArgs) Handles TextBoxMaxStroom.MouseHover, CheckBoxTempControl.MouseHover
        TextBoxHelp.Text = HelpText(22)
    End Sub

    Private Sub LabelIndex23_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex23.MouseHover
        TextBoxHelp.Text = HelpText(23)
    End Sub

    Private Sub LabelIndex23Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex23Text.MouseHover
        TextBoxHelp.Text = HelpText(23)
    End Sub

    Private Sub TextBoxMaxTemp_MouseHover(sender As Object, e As EventArgs) Handles TextBoxMaxTemp.MouseHover
        TextBoxHelp.Text = HelpText(23)
    End Sub

    Private Sub SaveToolStripButton_Click(sender As Object, e As EventArgs) Handles SaveToolStripButton.Click
        RequestSaveConfiguration = True
    End Sub

    Private Sub LabelIndex24_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex24.MouseHover
        TextBoxHelp.Text = HelpText(24)
    End Sub

    Private Sub LabelIndex24Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex24Text.MouseHover
        TextBoxHelp.Text = HelpText(24)
    End Sub

    Private Sub TextBoxOnderspanning_MouseHover(sender As Object, e As EventArgs) Handles TextBoxOnderspanning.MouseHover
        TextBoxHelp.Text = HelpText(24)
    End Sub


    Private Sub LabelIndex25_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex25.MouseHover
        TextBoxHelp.Text = HelpText(25)
    End Sub

    Private Sub LabelIndex25Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex25Text.MouseHover
        TextBoxHelp.Text = HelpText(25)
    End Sub

    Private Sub TextBoxHyst_MouseHover(sender As Object, e As EventArgs) Handles TextBoxHyst.MouseHover
        TextBoxHelp.Text = HelpText(25)
    End Sub


    Private Sub LabelIndex26_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex26.MouseHover
        TextBoxHelp.Text = HelpText(26)
    End Sub

    Private Sub LabelIndex26Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex26Text.MouseHover
        TextBoxHelp.Text = HelpText(26)
    End Sub

    Private Sub TextBoxPowerSaveTime_MouseHover(sender As Object, e As EventArgs) Handles TextBoxPowerSaveTime.MouseHover
        TextBoxHelp.Text = HelpText(26)
    End Sub
    Private Sub LabelIndex27_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex27.MouseHover
        TextBoxHelp.Text = HelpText(27)
    End Sub

    Private Sub LabelIndex27Text1_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex27Text1.MouseHover
        TextBoxHelp.Text = HelpText(27)
    End Sub

    Private Sub LabelIndex27Text2_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex27Text2.MouseHover
        TextBoxHelp.Text = HelpText(27)
    End Sub

    Private Sub LabelIndex27Text3_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex27Text3.MouseHover
        TextBoxHelp.Text = HelpText(27)
    End Sub

    Private Sub LabelGroen_MouseHover(sender As Object, e As EventArgs) Handles LabelGroen.MouseHover
        TextBoxHelp.Text = HelpText(27)
    End Sub

    Private Sub LabelGeel_MouseHover(sender As Object, e As EventArgs) Handles LabelGeel.MouseHover
        TextBoxHelp.Text = HelpText(27)
    End Sub

    Private Sub CheckBoxIndicatorFlash_MouseHover(sender As Object, e As EventArgs) Handles CheckBoxIndicatorFlash.MouseHover
        TextBoxHelp.Text = HelpText(27)
    End Sub

    Private Sub LabelRood_MouseHover(sender As Object, e As EventArgs) Handles LabelRood.MouseHover
        TextBoxHelp.Text = HelpText(27)
    End Sub

    Private Sub TextBoxLEDGroen_MouseHover(sender As Object, e As EventArgs) Handles TextBoxLEDGroen.MouseHover
        TextBoxHelp.Text = HelpText(27)
    End Sub

    Private Sub TextBoxLEDGeel_MouseHover(sender As Object, e As EventArgs) Handles TextBoxLEDGeel.MouseHover
        TextBoxHelp.Text = HelpText(27)
    End Sub

    Private Sub LabelIndex28_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex28.MouseHover
        TextBoxHelp.Text = HelpText(28)
    End Sub

    Private Sub LabelIndex28Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex28Text.MouseHover
        TextBoxHelp.Text = HelpText(28)
    End Sub

    Private Sub TextBoxCurrentthr_MouseHover(sender As Object, e As EventArgs) Handles TextBoxCurrentthr.MouseHover
        TextBoxHelp.Text = HelpText(28)
    End Sub

    Private Sub LabelIndex29_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex29.MouseHover
        TextBoxHelp.Text = HelpText(29)
    End Sub

    ''' <summary>
    ''' The Victron BMS box shares index 29 with LabelIndex29.
    ''' </summary>
    Private Sub CheckBoxVictronBMS_MouseHover(sender As Object, e As EventArgs) Handles CheckBoxVictronBMS.MouseHover
        TextBoxHelp.Text = HelpText(29)
    End Sub

    Private Sub LabelIndex40_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex40.MouseHover
        TextBoxHelp.Text = HelpText(40)
    End Sub


    ''' <summary>
    ''' Indices 40 to 42 cover the three converter modes in order: normal, dual master and dual
    ''' slave.
    ''' </summary>
    Private Sub RadioButtonConverterNormalMode_MouseHover(sender As Object, e As EventArgs) Handles RadioButtonConverterNormalMode.MouseHover
        TextBoxHelp.Text = HelpText(40)
    End Sub

    Private Sub LabelIndex41_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex41.MouseHover
        TextBoxHelp.Text = HelpText(41)
    End Sub

    Private Sub RadioButtonConverterDualModeMaster_MouseHover(sender As Object, e As EventArgs) Handles RadioButtonConverterDualModeMaster.MouseHover
        TextBoxHelp.Text = HelpText(41)
    End Sub

    Private Sub LabelIndex42_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex42.MouseHover
        TextBoxHelp.Text = HelpText(42)
    End Sub

    Private Sub RadioButtonConverterDualModeSlave_MouseHover(sender As Object, e As EventArgs) Handles RadioButtonConverterDualModeSlave.MouseHover
        TextBoxHelp.Text = HelpText(42)
    End Sub

    Private Sub LabelIndex43_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex43.MouseHover
        TextBoxHelp.Text = HelpText(43)
    End Sub

    ''' <summary>
    ''' Current source (43) and voltage follower (44) each share their help with their index label.
    ''' </summary>
    Private Sub CheckBoxCurrentSource_MouseHover(sender As Object, e As EventArgs) Handles CheckBoxCurrentSource.MouseHover
        TextBoxHelp.Text = HelpText(43)
    End Sub

    Private Sub LabelIndex44_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex44.MouseHover
        TextBoxHelp.Text = HelpText(44)
    End Sub
    Private Sub CheckBoxVoltageFollower_MouseHover(sender As Object, e As EventArgs) Handles CheckBoxVoltageFollower.MouseHover
        TextBoxHelp.Text = HelpText(44)
    End Sub
    Private Sub LabelIndex50_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex50.MouseHover
        TextBoxHelp.Text = HelpText(50)
    End Sub

    ''' <summary>
    ''' Both on/off radio buttons share index 50.
    ''' </summary>
    Private Sub RadioButtonAANUITInput_MouseHover(sender As Object, e As EventArgs) Handles RadioButtonAANUITInput.MouseHover
        TextBoxHelp.Text = HelpText(50)
    End Sub

    Private Sub RadioButtonAANUITTril_MouseHover(sender As Object, e As EventArgs) Handles RadioButtonAANUITTril.MouseHover
        TextBoxHelp.Text = HelpText(50)
    End Sub

    Private Sub LabelIndex51_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex51.MouseHover
        TextBoxHelp.Text = HelpText(51)
    End Sub

    Private Sub LabelIndex51Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex51Text.MouseHover
        TextBoxHelp.Text = HelpText(51)
    End Sub

    Private Sub TextBoxTrilSens_MouseHover(sender As Object, e As EventArgs) Handles TextBoxTrilSens.MouseHover
        TextBoxHelp.Text = HelpText(51)
    End Sub
    Private Sub LabelIndex52_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex52.MouseHover
        TextBoxHelp.Text = HelpText(52)
    End Sub

    Private Sub LabelIndex52Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex52Text.MouseHover
        TextBoxHelp.Text = HelpText(52)
    End Sub

    Private Sub TextBoxSensorFilterReduction_MouseHover(sender As Object, e As EventArgs) Handles TextBoxSensorFilterReduction.MouseHover
        TextBoxHelp.Text = HelpText(52)
    End Sub
    Private Sub LabelIndex53_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex53.MouseHover
        TextBoxHelp.Text = HelpText(53)
    End Sub

    Private Sub LabelIndex53Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex53Text.MouseHover
        TextBoxHelp.Text = HelpText(53)
    End Sub

    Private Sub TextBoxTrilInschakelvertraging_MouseHover(sender As Object, e As EventArgs) Handles TextBoxTrilInschakelvertraging.MouseHover
        TextBoxHelp.Text = HelpText(53)
    End Sub
    Private Sub LabelIndex54_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex54.MouseHover
        TextBoxHelp.Text = HelpText(54)
    End Sub

    Private Sub LabelIndex54Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex54Text.MouseHover
        TextBoxHelp.Text = HelpText(54)
    End Sub

    Private Sub TextBoxTrilUitschakelvertraging_MouseHover(sender As Object, e As EventArgs) Handles TextBoxTrilUitschakelvertraging.MouseHover
        TextBoxHelp.Text = HelpText(54)
    End Sub
    Private Sub LabelIndex55_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex55.MouseHover
        TextBoxHelp.Text = HelpText(55)
    End Sub

    Private Sub LabelIndex55Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex55Text.MouseHover
        TextBoxHelp.Text = HelpText(55)
    End Sub

    Private Sub TextBoxTrilBlokkeertijd_MouseHover(sender As Object, e As EventArgs) Handles TextBoxTrilBlokkeertijd.MouseHover
        TextBoxHelp.Text = HelpText(55)
    End Sub
    Private Sub LabelIndex57_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex57.MouseHover
        TextBoxHelp.Text = HelpText(57)
    End Sub

    Private Sub LabelIndex57Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex57Text.MouseHover
        TextBoxHelp.Text = HelpText(57)
    End Sub

    Private Sub TextBoxOnOffInputVoltage_MouseHover(sender As Object, e As EventArgs) Handles TextBoxOnOffInputVoltage.MouseHover
        TextBoxHelp.Text = HelpText(57)
    End Sub
    Private Sub LabelOnOffInputeenheid1_MouseHover(sender As Object, e As EventArgs) Handles LabelOnOffInputeenheid1.MouseHover
        TextBoxHelp.Text = HelpText(57)
    End Sub

    Private Sub LabelIndex58_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex58.MouseHover
        TextBoxHelp.Text = HelpText(58)
    End Sub

    Private Sub LabelIndex58Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex58Text.MouseHover
        TextBoxHelp.Text = HelpText(58)
    End Sub

    Private Sub TextBoxOnOffInputHys_MouseHover(sender As Object, e As EventArgs) Handles TextBoxOnOffInputHys.MouseHover
        TextBoxHelp.Text = HelpText(58)
    End Sub

    Private Sub LabelOnOffInputeenheid2_MouseHover(sender As Object, e As EventArgs) Handles LabelOnOffInputeenheid2.MouseHover
        TextBoxHelp.Text = HelpText(58)
    End Sub

    Private Sub LabelIndex60_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex60.MouseHover
        TextBoxHelp.Text = HelpText(60)
    End Sub

    ''' <summary>
    ''' The Pin 1 box uses 60 and the Pin 2 box uses 70.
    ''' </summary>
    Private Sub CheckBoxPin1_MouseHover(sender As Object, e As EventArgs) Handles CheckBoxPin1.MouseHover
        TextBoxHelp.Text = HelpText(60)
    End Sub

    Private Sub LabelIndex61_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex61.MouseHover
        TextBoxHelp.Text = HelpText(61)
    End Sub

    Private Sub LabelIndex61Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex61Text.MouseHover
        TextBoxHelp.Text = HelpText(61)
    End Sub

    Private Sub TextBoxPin1Uitschakelvertraging_MouseHover(sender As Object, e As EventArgs) Handles TextBoxPin1Uitschakelvertraging.MouseHover
        TextBoxHelp.Text = HelpText(61)
    End Sub

    Private Sub LabelIndex70_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex70.MouseHover
        TextBoxHelp.Text = HelpText(70)
    End Sub

    Private Sub CheckBoxPin2_MouseHover(sender As Object, e As EventArgs) Handles CheckBoxPin2.MouseHover
        TextBoxHelp.Text = HelpText(70)
    End Sub

    Private Sub LabelIndex71_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex71.MouseHover
        TextBoxHelp.Text = HelpText(71)
    End Sub

    Private Sub LabelIndex71Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex71Text.MouseHover
        TextBoxHelp.Text = HelpText(71)
    End Sub

    Private Sub TextBoxPin2Inschakeldrempel_MouseHover(sender As Object, e As EventArgs) Handles TextBoxPin2Inschakeldrempel.MouseHover
        TextBoxHelp.Text = HelpText(71)
    End Sub

    Private Sub LabelIndex72_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex72.MouseHover
        TextBoxHelp.Text = HelpText(72)
    End Sub

    Private Sub LabelIndex72Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex72Text.MouseHover
        TextBoxHelp.Text = HelpText(72)
    End Sub

    Private Sub TextBoxPin2Hys_MouseHover(sender As Object, e As EventArgs) Handles TextBoxPin2Hys.MouseHover
        TextBoxHelp.Text = HelpText(72)
    End Sub

    Private Sub LabelIndex73_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex73.MouseHover
        TextBoxHelp.Text = HelpText(73)
    End Sub

    Private Sub LabelIndex73Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex73Text.MouseHover
        TextBoxHelp.Text = HelpText(73)
    End Sub

    Private Sub TextBoxPin2Inschakelvertraging_MouseHover(sender As Object, e As EventArgs) Handles TextBoxPin2Inschakelvertraging.MouseHover
        TextBoxHelp.Text = HelpText(73)
    End Sub

    Private Sub ToolStripStatusConverterType_Click(sender As Object, e As EventArgs) Handles ToolStripStatusConverterType.Click

    End Sub

    Private Sub LabelIndex74_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex74.MouseHover
        TextBoxHelp.Text = HelpText(74)
    End Sub

    Private Sub LabelIndex74Text_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex74Text.MouseHover
        TextBoxHelp.Text = HelpText(74)
    End Sub

    Private Sub TextBoxPin2Uitschakelvertraging_MouseHover(sender As Object, e As EventArgs) Handles TextBoxPin2Uitschakelvertraging.MouseHover
        TextBoxHelp.Text = HelpText(74)
    End Sub

    Private Sub LabelIndex75_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex75.MouseHover
        TextBoxHelp.Text = HelpText(75)
    End Sub

    ''' <summary>
    ''' Pin 2 invert only marks the settings as changed.
    ''' </summary>
    Private Sub CheckBoxPin2Invert_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxPin2Invert.CheckedChanged
        If IgnoreChange Then Exit Sub
        If DemoMode = False Then
            ButtonSendSettings.Enabled = True
            ButtonRefresh.Enabled = True
        End If
    End Sub

    Private Sub CheckBoxPin2Invert_MouseHover(sender As Object, e As EventArgs) Handles CheckBoxPin2Invert.MouseHover
        TextBoxHelp.Text = HelpText(75)
    End Sub

    Private Sub LabelIndex80_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex80.MouseHover
        TextBoxHelp.Text = HelpText(80)
    End Sub

    Private Sub LabelIuit_Click(sender As Object, e As EventArgs) Handles LabelIuit.Click

    End Sub

    ''' <summary>
    ''' The status-strip entries use indices from 90 up: 90 for the firmware version and 91 for the
    ''' converter type.
    ''' </summary>
    Private Sub ToolStripStatusConverterType_MouseHover(sender As Object, e As EventArgs) Handles ToolStripStatusConverterType.MouseHover
        TextBoxHelp.Text = HelpText(91)
    End Sub

    ''' <summary>
    ''' Only sets ExitDemoMode; the form itself isn't changed here.
    ''' </summary>
    Private Sub ButtonExitDemoMode_Click(sender As Object, e As EventArgs) Handles ButtonExitDemoMode.Click
        ExitDemoMode = True
    End Sub

    Private Sub CheckBoxTProtect_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxTProtect.CheckedChanged
        ' The panel follows the box before the IgnoreChange test, so the protection inputs are
        ' enabled or disabled even when the box is set while IgnoreChange is on.
        If CheckBoxTProtect.Checked = True Then PanelTProtect.Enabled = True Else PanelTProtect.Enabled = False
        If IgnoreChange Then Exit Sub
        If DemoMode = False Then
            ButtonSendSettings.Enabled = True
            ButtonRefresh.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The temperature protection box and all controls inside its panel share help index 80.
    ''' </summary>
    Private Sub CheckBoxTProtect_MouseHover(sender As Object, e As EventArgs) Handles CheckBoxTProtect.MouseHover, TextBoxTProtectTemp1.MouseHover, TextBoxTProtectTemp2.MouseHover _
        , TextBoxTProtectCurrent.MouseHover, LabelIndex80Text1.MouseHover, LabelIndex80Text2.MouseHover, LabelIndex80Text4.MouseHover
        TextBoxHelp.Text = HelpText(80)
    End Sub

    Private Sub CheckBoxNoise_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxNoise.CheckedChanged
        If IgnoreChange Then Exit Sub
        If DemoMode = False Then
            ButtonSendSettings.Enabled = True
            ButtonRefresh.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The noise box uses 30; the pin 1 power-down box uses 56, shared with LabelIndex56.
    ''' </summary>
    Private Sub CheckBoxNoise_MouseHover(sender As Object, e As EventArgs) Handles CheckBoxNoise.MouseHover
        TextBoxHelp.Text = HelpText(30)
    End Sub

    Private Sub CheckBoxPIN1Powerdown_MouseHover(sender As Object, e As EventArgs) Handles CheckBoxPIN1Powerdown.MouseHover
        TextBoxHelp.Text = HelpText(56)
    End Sub

    Private Sub LabelIndex56_MouseHover(sender As Object, e As EventArgs) Handles LabelIndex56.MouseHover
        TextBoxHelp.Text = HelpText(56)
    End Sub

    ''' <summary>
    ''' Blinks LabelWarningVout together with LabelIndex20Text, LabelIndex20 and Label12. A tick
    ''' while they are visible hides all four; a tick while they are hidden shows them and counts
    ''' one blink. Example with LabelWarningFlashNum 3 and the label shown: hide, show (2), hide,
    ''' show (1), hide, show (0). After that each tick changes nothing and the labels stay visible;
    ''' the timer is not stopped here.
    ''' </summary>
    Private Sub TimerWarning_Tick(sender As Object, e As EventArgs) Handles TimerWarning.Tick
        ' While LabelWarningActive is False the tick does nothing.
        If LabelWarningActive = True Then
            If LabelWarningFlashNum > 0 Then
                ' The visibility of LabelWarningVout alone decides the phase for all four labels,
                ' which are switched together here.
                If LabelWarningVout.Visible = True Then
                    If LabelWarningFlashNum > 0 Then
                        LabelWarningVout.Visible = False
                        LabelIndex20Text.Visible = False
                        LabelIndex20.Visible = False
                        Label12.Visible = False
                    End If
                Else
                    LabelWarningVout.Visible = True
                    LabelIndex20Text.Visible = True
                    LabelIndex20.Visible = True
                    Label12.Visible = True

                    ' The count drops only on the show step, so the blinking always ends with the
                    ' labels visible.
                    LabelWarningFlashNum -= 1
                End If
            End If
        Else
            Exit Sub
        End If
    End Sub

    Private Sub LabelWarningVout_Click(sender As Object, e As EventArgs) Handles LabelWarningVout.Click

    End Sub

    Private Sub LabelWarningVout_MouseHover(sender As Object, e As EventArgs) Handles LabelWarningVout.MouseHover
        TextBoxHelp.Text = HelpText(99)
    End Sub

    ''' <summary>
    ''' Temperature control only marks the settings as changed; its help entry is 22, shared with
    ''' TextBoxMaxStroom.
    ''' </summary>
    Private Sub CheckBoxTempControl_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxTempControl.CheckedChanged
        If IgnoreChange Then Exit Sub
        If DemoMode = False Then
            ButtonSendSettings.Enabled = True
            ButtonRefresh.Enabled = True
        End If
    End Sub


    Private Sub CheckBoxVProtect_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxVProtect.CheckedChanged
        ' As with temperature protection, the panel follows the box even while IgnoreChange is
        ' set.
        If CheckBoxVProtect.Checked = True Then PanelVProtect.Enabled = True Else PanelVProtect.Enabled = False
        If IgnoreChange Then Exit Sub
        If DemoMode = False Then
            ButtonSendSettings.Enabled = True
            ButtonRefresh.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The voltage protection box and all its panel inputs and labels share index 31.
    ''' </summary>
    Private Sub CheckBoxVProtect_MouseHover(sender As Object, e As EventArgs) Handles CheckBoxVProtect.MouseHover, TextBoxVProtectVoltage.MouseHover,
                                                                                     TextBoxVProtectCurrent.MouseHover, LabelIndex31Text1.MouseHover, LabelIndex31Text2.MouseHover, LabelIndex31.MouseHover
        TextBoxHelp.Text = HelpText(31)
    End Sub

    ''' <summary>
    ''' The two voltage-protection values are only marked as changed; unlike the temperature
    ''' thresholds, no range is enforced here.
    ''' </summary>
    Private Sub TextBoxVProtectVoltage_TextChanged(sender As Object, e As EventArgs) Handles TextBoxVProtectVoltage.TextChanged
        If IgnoreChange Then Exit Sub
        If DemoMode = False Then
            ButtonSendSettings.Enabled = True
            ButtonRefresh.Enabled = True
        End If

    End Sub

    Private Sub TextBoxVProtectCurrent_TextChanged(sender As Object, e As EventArgs) Handles TextBoxVProtectCurrent.TextChanged
        If IgnoreChange Then Exit Sub
        If DemoMode = False Then
            ButtonSendSettings.Enabled = True
            ButtonRefresh.Enabled = True
        End If
    End Sub

    Private Sub TextBoxTProtectCurrent_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTProtectCurrent.TextChanged
        If IgnoreChange Then Exit Sub
        If DemoMode = False Then
            ButtonSendSettings.Enabled = True
            ButtonRefresh.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Temperature threshold 1 is kept within -128 to 127, then compared with threshold 2 while
    ''' protection is on.
    ''' </summary>
    Private Sub TextBoxTProtectTemp1_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTProtectTemp1.TextChanged
        If IgnoreChange Then Exit Sub
        ' Val("-200") is -200, so the text becomes "-128"; setting Text raises TextChanged again,
        ' and that pass finds the value in range.
        If Val(TextBoxTProtectTemp1.Text) < -128 Then TextBoxTProtectTemp1.Text = "-128"
        If Val(TextBoxTProtectTemp1.Text) > 127 Then TextBoxTProtectTemp1.Text = "127"
        ' Only a warning: the value is kept and the buttons are still enabled. TextChanged fires
        ' per keystroke, so typing 85 with threshold 2 at 70 warns after the first digit, since 8
        ' <= 70.
        If CheckBoxTProtect.Checked Then If Val(TextBoxTProtectTemp1.Text) <= Val(TextBoxTProtectTemp2.Text) Then MsgBox("Temperature theshold 1 (current limitation) must be higher than temperature threshold 2 (converter switch off).", MsgBoxStyle.Exclamation)
        If DemoMode = False Then
            ButtonSendSettings.Enabled = True
            ButtonRefresh.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same clamp as threshold 1, with the reverse comparison, so equal values give a warning in
    ''' either box.
    ''' </summary>
    Private Sub TextBoxTProtectTemp2_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTProtectTemp2.TextChanged
        If IgnoreChange Then Exit Sub
        If Val(TextBoxTProtectTemp2.Text) < -128 Then TextBoxTProtectTemp2.Text = "-128"
        If Val(TextBoxTProtectTemp2.Text) > 127 Then TextBoxTProtectTemp2.Text = "127"
        ' Example: with threshold 1 at 90, typing 95 here warns only once "95" is complete, since
        ' 9 >= 90 is false.
        If CheckBoxTProtect.Checked Then If Val(TextBoxTProtectTemp2.Text) >= Val(TextBoxTProtectTemp1.Text) Then MsgBox("Temperature theshold 2 (converter switch off) must be lower than temperature threshold 1 (current limitation).", MsgBoxStyle.Exclamation)
        If DemoMode = False Then
            ButtonSendSettings.Enabled = True
            ButtonRefresh.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The reset, refresh and send buttons use 92, 93 and 94.
    ''' </summary>
    Private Sub ButtonReset_MouseHover(sender As Object, e As EventArgs) Handles ButtonReset.MouseHover
        TextBoxHelp.Text = HelpText(92)
    End Sub

    Private Sub ButtonRefresh_MouseHover(sender As Object, e As EventArgs) Handles ButtonRefresh.MouseHover
        TextBoxHelp.Text = HelpText(93)
    End Sub

    Private Sub ButtonSendSettings_MouseHover(sender As Object, e As EventArgs) Handles ButtonSendSettings.MouseHover
        TextBoxHelp.Text = HelpText(94)
    End Sub

    ''' <summary>
    ''' Fires once, 500 ms after Load or after demo mode is left, and runs the monitor loop.
    ''' </summary>
    Private Sub TimerAppStart_Tick(sender As Object, e As EventArgs) Handles TimerAppStart.Tick
        ' Stopped before monitor() runs, so the timer can't start it a second time even if
        ' monitor() handles window messages.
        TimerAppStart.Enabled = False
        TimerAppStart.Stop()
        monitor()
    End Sub

    ''' <summary>
    ''' One-shot: sets TimerStatusFlag and stays off until it is enabled again.
    ''' </summary>
    Private Sub TimerStatus_Tick(sender As Object, e As EventArgs) Handles TimerStatus.Tick
        TimerStatus.Enabled = False
        TimerStatusFlag = True
    End Sub

    ''' <summary>
    ''' Ends the wait in Wacht; it is one-shot, so each Wacht call restarts it.
    ''' </summary>
    Private Sub TimDelay_Tick(sender As Object, e As EventArgs) Handles TimDelay.Tick
        TimDelay.Enabled = False
        TimDelayTimeOut = True
    End Sub

    ''' <summary>
    ''' The send, refresh, reset, open, max-current and firmware-update clicks each set one flag and
    ''' return; none of these handlers talks to the converter itself.
    ''' </summary>
    Private Sub ButtonSendSettings_Click(sender As Object, e As EventArgs) Handles ButtonSendSettings.Click
        RequestSendSettings = True
    End Sub

    Private Sub ButtonRefresh_Click(sender As Object, e As EventArgs) Handles ButtonRefresh.Click
        RequestRefresh = True
    End Sub

    Private Sub ButtonReset_Click(sender As Object, e As EventArgs) Handles ButtonReset.Click
        ConverterReset = True
    End Sub

    Private Sub OpenToolStripButton_Click(sender As Object, e As EventArgs) Handles OpenToolStripButton.Click
        RequestOpenSelection = True
    End Sub

    Private Sub ButtonMaxOutCurrentSet_Click(sender As Object, e As EventArgs) Handles ButtonMaxOutCurrentSet.Click
        RequestMaxOutCurrentSet = True
    End Sub

    Private Sub ToolStripStatusSoftwareversie_Click(sender As Object, e As EventArgs) Handles ToolStripStatusSoftwareversie.Click
        RequestFirmwareUpdate = True
    End Sub

    Private Sub ToolStripStatusSoftwareversie_MouseHover(sender As Object, e As EventArgs) Handles ToolStripStatusSoftwareversie.MouseHover
        TextBoxHelp.Text = HelpText(90)
    End Sub

    ''' <summary>
    ''' A setting changed by the user: the settings are no longer those in the converter.
    ''' </summary>
    Private Sub Setting_Changed(sender As Object, e As EventArgs) Handles TextBoxMaxInStroom.TextChanged, TextBoxMaxStroom.TextChanged,
        TextBoxMaxTemp.TextChanged, TextBoxOnderspanning.TextChanged, TextBoxHyst.TextChanged, TextBoxPowerSaveTime.TextChanged,
        TextBoxLEDGroen.TextChanged, TextBoxLEDGeel.TextChanged, TextBoxCurrentthr.TextChanged, TextBoxTrilSens.TextChanged,
        TextBoxSensorFilterReduction.TextChanged, TextBoxTrilInschakelvertraging.TextChanged, TextBoxTrilUitschakelvertraging.TextChanged,
        TextBoxTrilBlokkeertijd.TextChanged, TextBoxPin1Uitschakelvertraging.TextChanged, TextBoxPin2Inschakeldrempel.TextChanged,
        TextBoxPin2Hys.TextChanged, TextBoxOnOffInputVoltage.TextChanged, TextBoxOnOffInputHys.TextChanged,
        CheckBoxIndicatorFlash.CheckedChanged, CheckBoxPIN1Powerdown.CheckedChanged, RadioButtonAANUITTril.CheckedChanged,
        RadioButtonAANUITInput.CheckedChanged, RadioButtonConverterNormalMode.CheckedChanged, RadioButtonConverterDualModeMaster.CheckedChanged
        ' Every setting without special handling comes through here. The IgnoreChange test means
        ' values written while it is set don't enable Send and Refresh.
        If IgnoreChange Then Exit Sub
        If DemoMode = False Then
            ButtonSendSettings.Enabled = True
            ButtonRefresh.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The current threshold row belongs to dual mode slave, so it follows the mode also while
    ''' settings are loaded.
    ''' </summary>
    Private Sub RadioButtonConverterDualModeSlave_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonConverterDualModeSlave.CheckedChanged
        ' All three controls take the Checked state directly, so choosing another mode unchecks
        ' this button, raises this handler and hides them again.
        LabelIndex28Text.Visible = RadioButtonConverterDualModeSlave.Checked
        TextBoxCurrentthr.Visible = RadioButtonConverterDualModeSlave.Checked
        LabelCurrentthrEenheid.Visible = RadioButtonConverterDualModeSlave.Checked
        Setting_Changed(sender, e)
    End Sub

    Private Sub CheckBoxOnOffInputVoltage_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxOnOffInputVoltage.CheckedChanged
        ' The two inputs are enabled only while the box is checked, and this runs before
        ' Setting_Changed's IgnoreChange test. They therefore also follow values set while
        ' IgnoreChange is on, and the uncheck done by the current-source and voltage-follower
        ' handlers.
        TextBoxOnOffInputVoltage.Enabled = CheckBoxOnOffInputVoltage.Checked
        TextBoxOnOffInputHys.Enabled = CheckBoxOnOffInputVoltage.Checked
        Setting_Changed(sender, e)
    End Sub

    ''' <summary>
    ''' An output voltage typed by the user starts the warning blink (TimerWarning_Tick).
    ''' </summary>
    Private Sub TextBoxVoutSet_TextChanged(sender As Object, e As EventArgs) Handles TextBoxVoutSet.TextChanged
        ' Values written while IgnoreChange is set don't start the blink.
        If IgnoreChange Then Exit Sub
        LabelWarningActive = True
        ' Three blinks; TimerWarning_Tick counts this down on each show step.
        LabelWarningFlashNum = 3
        ' The label is shown first, so the first tick hides it and the blinking ends with it
        ' visible.
        LabelWarningVout.Visible = True
        TimerWarning.Enabled = True
        Setting_Changed(sender, e)
    End Sub

End Class
