Imports App = WindowsApplication1.My.MyProject

''' <summary>
''' Options tests: the saved flash delay is read back and turns an idle panel red.
''' </summary>
Public Class OptionsTests
    <Fact>
    Public Sub SavedFlashDelay_IsReadBack_AndTheIdlePanelTurnsRed()
        Run(Sub()
                ' Starts from a flash delay of 0; the Finally block puts the old registry value
                ' back.
                Dim flashDelay = Swap("Options", "FlashDelay", 0)
                Try
                    Start()
                    Dim main = App.Forms.Form_Main
                    ' Saving 7 and reopening Options must show 7.
                    SaveAndClose(main, 7)
                    main.OptionsToolStripMenuItem.PerformClick()
                    Dim minutes = App.Forms.Form_Options.NumericUpDown_FlashAlertMinutes
                    Assert.Equal(7D, minutes.Value)
                    ' A delay of 1 minute is set but not saved. A recent selection keeps the panel
                    ' unchanged, and after two idle minutes it turns red.
                    minutes.Value = 1
                    Assert.False(TurnsRed(main))
                    IdleForTwoMinutes(main)
                    Assert.True(TurnsRed(main))
                Finally
                    Swap("Options", "FlashDelay", flashDelay)
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub SavedFlashDelay_StillTurnsTheIdlePanelRed_AfterTheWindowIsClosed()
        Run(Sub()
                Dim flashDelay = Swap("Options", "FlashDelay", 0)
                Try
                    Start()
                    Dim main = App.Forms.Form_Main
                    ' After saving 1 and closing Options, the panel still uses the saved delay.
                    SaveAndClose(main, 1)
                    IdleForTwoMinutes(main)
                    Assert.True(TurnsRed(main))
                Finally
                    Swap("Options", "FlashDelay", flashDelay)
                End Try
            End Sub)
    End Sub

    ''' <summary>Opens Settings > Options, saves the given flash delay and closes the window.</summary>
    Private Shared Sub SaveAndClose(main As WindowsApplication1.Form_Main, minutes As Decimal)
        main.OptionsToolStripMenuItem.PerformClick()
        App.Forms.Form_Options.NumericUpDown_FlashAlertMinutes.Value = minutes
        App.Forms.Form_Options.Button_Save.PerformClick()
        App.Forms.Form_Options.Close()
    End Sub

    Private Shared Sub IdleForTwoMinutes(main As Form)
        ' Moves the private last-selection time two minutes back, past a one-minute delay, without
        ' waiting.
        GetType(WindowsApplication1.Form_Main).GetField("gv_LastSelectedTicks", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(main, Date.Now.AddMinutes(-2).Ticks)
    End Sub

    ''' <summary>Lets the panel's 700 ms timer tick for two seconds.</summary>
    Private Shared Function TurnsRed(main As Form) As Boolean
        ' Polls for two seconds, pumping messages so the panel's timer can tick on this thread,
        ' and stops as soon as the back colour is red.
        Dim until = Date.Now.AddSeconds(2)
        Do While Date.Now < until
            Application.DoEvents()
            If main.BackColor = Color.Red Then Return True
            Threading.Thread.Sleep(20)
        Loop
        Return False
    End Function
End Class
