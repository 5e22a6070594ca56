''' <summary>
''' Runs the program from its first start. The connect dialog opens and Demo is chosen, then the
''' demo defaults and help texts are checked. Exit demo returns to the connect dialog, and Close
''' there ends the program. Two [When] pairs with the same condition handle the two showings of the
''' dialog: the first answers with Demo, the second with Close, for two dialogs in all.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub FirstStartOpensConnectDialog_DemoFillsDefaultsAndHelp_ExitReturnsToConnect_CloseEndsProgram()
        OnUi(Sub()
                 Dim Dialogs As Integer = 0, Vout As String = "", Help As String = "", Hovered As New List(Of String), Warning As Boolean = True
                 [When](Function() Shown(Of connect)() IsNot Nothing, Sub()
                                                                          Dialogs += 1
                                                                          Shown(Of connect)().ButtonDemo.PerformClick()
                                                                      End Sub)
                 [When](Function() main.ButtonExitDemoMode.Visible, Sub()
                                                                        Vout = main.TextBoxVoutSet.Text
                                                                        ' Demo mode is expected to load 14.4 for Vout
                                                                        ' without raising the warning.
                                                                        Warning = main.LabelWarningActive
                                                                        Help = main.HelpText(20)
                                                                        ' Each hover is expected to put a fixed entry in
                                                                        ' TextBoxHelp: TextBoxTrilSens gives 51,
                                                                        ' TextBoxMaxStroom 22 and CheckBoxTProtect 80,
                                                                        ' checked against HelpText of the closed window.
                                                                        Hover(main.TextBoxTrilSens)
                                                                        Hovered.Add(main.TextBoxHelp.Text)
                                                                        Hover(main.TextBoxMaxStroom)
                                                                        Hovered.Add(main.TextBoxHelp.Text)
                                                                        Hover(main.CheckBoxTProtect)
                                                                        Hovered.Add(main.TextBoxHelp.Text)
                                                                        main.ButtonExitDemoMode.PerformClick()
                                                                    End Sub)
                 [When](Function() Shown(Of connect)() IsNot Nothing, Sub()
                                                                          Dialogs += 1
                                                                          Shown(Of connect)().ButtonClose.PerformClick()
                                                                      End Sub)
                 Dim Window As ConfigForm = StartMain()
                 Pump(Function() Window.IsDisposed)
                 Assert.Equal(2, Dialogs)
                 Assert.Equal("14.4", Vout)
                 Assert.False(Warning)
                 Assert.StartsWith("Output voltage", Help)
                 ' The entries are compared in hover order, so reordering the hovers means
                 ' reordering this list.
                 Assert.Equal({Window.HelpText(51), Window.HelpText(22), Window.HelpText(80)}, Hovered)
             End Sub)
    End Sub
End Class
