Imports App = WindowsApplication1.My.MyProject

''' <summary>
''' Tests for the licence window and for About reopening the splash screen.
''' </summary>
Public Class LicenceTests
    <Fact>
    Public Sub Licence_ShowsThePcCode_AndRefusesAKeyThatDoesNotDecode()
        Run(Sub()
                Start()
                App.Forms.Form_Main.Licence.PerformClick()
                Dim licence = App.Forms.Form_Licence
                ' The expected PC code sums the character codes of the machine name followed by
                ' the processor count, multiplies by the processor count and adds 23; for "AB"
                ' with 2 processors: 65+66+50 = 181, ×2 = 362, +23 = 385.
                Dim name = Environment.MachineName & Environment.ProcessorCount
                Assert.Equal(CStr(name.Sum(Function(c) Asc(c)) * Environment.ProcessorCount + 23), licence.Label_ThisPc.Text)
                Assert.Equal("CTClick v1.0.0.5 - Released 16th April 2013", licence.Label_Version.Text)
                Dim parts = {licence.TextBox_CodePt1, licence.TextBox_CodePt2, licence.TextBox_CodePt3, licence.TextBox_CodePt4, licence.TextBox_CodePt5}
                ' A key typed into the five boxes that does not decode.
                Dim key = {"XXXX", "11XX", "11.5", "XXXX", "XXXX"}
                For i = 0 To 4
                    parts(i).Text = key(i)
                Next
                ' Kept so the check after Authorise can show the stored key was left alone.
                Dim storedKey = Stored("LK", "Pw")
                ' Cleared so only message boxes raised by Authorise are counted.
                Captions.Clear()
                licence.Button_Settings_Authorise.PerformClick()
                Assert.Equal({"Licence key error"}, Captions)
                Assert.Equal(storedKey, Stored("LK", "Pw"))
                ' Clear empties all five key boxes.
                licence.Button_Settings_Clear.PerformClick()
                Assert.All(parts, Sub(part) Assert.Equal("", part.Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub About_ShowsTheSplashScreen()
        Run(Sub()
                Start()
                ' Closing the splash shown at start makes About open a fresh default instance,
                ' which must then be visible.
                App.Forms.Form_SplashScreen.Close()
                App.Forms.Form_Main.AboutToolStripMenuItem.PerformClick()
                Assert.True(App.Forms.Form_SplashScreen.Visible)
                Assert.StartsWith("CTClick - www.clickapp.example", App.Forms.Form_SplashScreen.TextBox_Info_Download.Text)
            End Sub)
    End Sub
End Class
