Imports App = WindowsApplication1.My.MyProject

Public Class OptionsTests
    <Fact>
    Public Sub SavedFlashDelay_IsReadBack_AndTheIdlePanelTurnsRed()
        Run(Sub()
                Dim flashDelay = Swap("Options", "FlashDelay", 0)
                Try
                    Start()
                    Dim main = App.Forms.Form_Main
                    main.OptionsToolStripMenuItem.PerformClick()
                    App.Forms.Form_Options.NumericUpDown_FlashAlertMinutes.Value = 7
                    App.Forms.Form_Options.Button_Save.PerformClick()
                    App.Forms.Form_Options.Close()
                    main.OptionsToolStripMenuItem.PerformClick()
                    Dim minutes = App.Forms.Form_Options.NumericUpDown_FlashAlertMinutes
                    Assert.Equal(7D, minutes.Value)
                    minutes.Value = 1
                    Assert.False(TurnsRed(main))
                    GetType(WindowsApplication1.Form_Main).GetField("gv_LastSelectedTicks", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(main, Date.Now.AddMinutes(-2).Ticks)
                    Assert.True(TurnsRed(main))
                Finally
                    Swap("Options", "FlashDelay", flashDelay)
                End Try
            End Sub)
    End Sub

    ''' <summary>Lets the panel's 700 ms timer tick for two seconds.</summary>
    Private Shared Function TurnsRed(main As Form) As Boolean
        Dim until = Date.Now.AddSeconds(2)
        Do While Date.Now < until
            Application.DoEvents()
            If main.BackColor = Color.Red Then Return True
            Threading.Thread.Sleep(20)
        Loop
        Return False
    End Function
End Class
