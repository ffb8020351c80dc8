Imports Microsoft.Win32

Public Class Form_Licence

    Private Sub Button_GoToWebSite_Click(sender As Object, e As EventArgs) Handles Button_GoToWebSite.Click
        GoToWebSite()
    End Sub

    Private Sub GoToWebSite()
        Try
            Diagnostics.Process.Start("http://www.clickapp.example/CTClick.php")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button_Settings_Clear_Click(sender As Object, e As EventArgs) Handles Button_Settings_Clear.Click
        TextBox_CodePt1.Text = ""
        TextBox_CodePt2.Text = ""
        TextBox_CodePt3.Text = ""
        TextBox_CodePt4.Text = ""
        TextBox_CodePt5.Text = ""
    End Sub

    Private Sub Button_Settings_Authorise_Click(sender As Object, e As EventArgs) Handles Button_Settings_Authorise.Click

        SaveLicenceKey()

    End Sub


    Private Sub SaveLicenceKey()
        Dim DecodedValue As String = ""
        DecodedValue = Decode()
        If DecodedValue <> "" _
        And Len(DecodedValue) = 6 Then

            Dim MyReg As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\CTCL\LK", True)
            If MyReg Is Nothing Then
                'Key does not exist yet
                Registry.LocalMachine.CreateSubKey("Software\CTCL\LK")
                MyReg = Registry.LocalMachine.OpenSubKey("Software\CTCL\LK", True)
            End If
            MyReg.SetValue("Pw", TextBox_CodePt1.Text & TextBox_CodePt2.Text & TextBox_CodePt3.Text & TextBox_CodePt4.Text & TextBox_CodePt5.Text)
            MyReg.Close()
            MyReg.Dispose()

            MessageBox.Show("The licence key entered has been accepted" & vbCrLf & vbCrLf & _
                            "Thank you for purchasing the CTClick licence", "Licence key accepted", _
                                 MessageBoxButtons.OK, MessageBoxIcon.Information)

            '//Run check to see if the licence key entered is valid
            LicenceCheck()
        Else
            MessageBox.Show("The licence key entered is not valid, please retry", "Licence key error", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Function Decode()
        Dim DecodedL As String = ""
        Dim CharCode As String
        Dim PcLen As Short
        Dim PcCalc As String
        Dim PcDigit As Short
        Dim LicArray(10) As String
        Dim LicNumber As String
        Dim LicValue As Short
        Dim x As Integer
        Dim Counter As Short

        'Get values
        If TextBox_CodePt1.Text <> "" And TextBox_CodePt2.Text <> "" And TextBox_CodePt3.Text <> "" And TextBox_CodePt4.Text <> "" And TextBox_CodePt5.Text <> "" Then

            'Addition to PC code
            'If a valid PC code is supplied the ThisPcCode can be adjusted down to zero
            'Number can't be negative
            'Other wise if a dodgy code is generated then cannot validate licence key
            'i.e. If PC code altered in Registry then will not validate
            '     -This should provide some additional validation of Pc codes

            PcCalc = Label_ThisPc.Text + 23

            PcCalc = Int(PcCalc / 12)

            PcLen = Len(PcCalc)
            PcDigit = 0
            Counter = 0

            'Extract values

            LicArray(1) = Mid(TextBox_CodePt3.Text, 3, 2)
            LicArray(2) = Mid(TextBox_CodePt5.Text, 3, 2)
            LicArray(3) = Mid(TextBox_CodePt4.Text, 3, 2)
            LicArray(4) = Mid(TextBox_CodePt5.Text, 1, 2)
            LicArray(5) = Mid(TextBox_CodePt1.Text, 3, 2)
            LicArray(6) = Mid(TextBox_CodePt4.Text, 1, 2)
            LicArray(7) = Mid(TextBox_CodePt2.Text, 3, 2)
            LicArray(8) = Mid(TextBox_CodePt1.Text, 1, 2)
            LicArray(9) = Mid(TextBox_CodePt2.Text, 1, 2)
            LicArray(10) = Mid(TextBox_CodePt3.Text, 1, 2)

            LicNumber = Val(LicArray(1) & LicArray(2) & LicArray(3) & LicArray(4) & LicArray(5) & LicArray(6) & LicArray(7) & LicArray(8))
            LicValue = LicArray(9) & LicArray(10)


            LicNumber = LicNumber / PcCalc / LicValue
            If LicNumber = Int(LicNumber) Then
                'Decode password
                For x = 1 To Len(LicNumber) Step 2
                    Counter = Counter + 1
                    If Counter > PcLen Then
                        Counter = 1
                    End If
                    PcDigit = Val(Mid(PcCalc, Counter, 1))
                    CharCode = Mid(LicNumber, x, 2)
                    DecodedL = DecodedL & Chr(CharCode - PcDigit)
                Next x


                Try
                    DecodedL = DecodedL - PcCalc
                    DecodedL = DecodedL.PadLeft(6, "0"c)
                Catch ex As Exception
                    DecodedL = ""
                End Try

            End If
        End If


        Return DecodedL
    End Function

    Public Sub LicenceCheck()

        Dim ExpiryDate As String
        Dim Decoded As String = ""
        Dim gvArray() As String
        Dim Str As String

        PCIdentityCode()

        'If registry key not present (a new install) then code does not error because
        'If file is not present then Decoded returns a null string
        LoadLicenceKey()

        'Version will be Trial or Licenced
        Decoded = Decode()

        If Len(Decoded) = 6 Then
            'Assign the date values for Expiry Licence & Trial date
            ReDim gvArray(3)
            gvArray(1) = Microsoft.VisualBasic.Left(Decoded, 2)
            gvArray(2) = Mid(Decoded, 3, 2)
            gvArray(3) = Microsoft.VisualBasic.Right(Decoded, 2)

            ExpiryDate = "#" & gvArray(1) & "/" & gvArray(2) & "/20" & gvArray(3) & " 11:59:59 PM#"

            '//Set licence expiry date
            Form_Main.gv_Expiry_Date = ExpiryDate
            Form_Main.gv_ProVersion = True
        End If

        If Form_Main.gv_CustomerVersion = True Then

            If Form_Main.gv_ProVersion = False Then
                'Trial version of code being used
                Str = "Trial version expiry date: " & Form_Main.gv_Expiry_Date
                Form_SplashScreen.TextBox_Info_Download.Text = Form_SplashScreen.TextBox_Info_Download.Text & vbCrLf & vbCrLf & Str
                Form_SplashScreen.Visible = True
                Opacity = 0

                Form_Main.gv_Info_Version2 = Str
                Label_Info_Version3.Text = Str
            End If

            If Form_Main.gv_ProVersion = True Then
                Form_Main.gv_Info_Version2 = "Licence expiry: " & Form_Main.gv_Expiry_Date
                Label_Info_Version3.Text = Form_Main.gv_Info_Version2
            End If

        End If

        '//If customer version & Licence expired then disable the authorise bar
        If Form_Main.gv_ProVersion = True Then
            If Date.Now() < Form_Main.gv_Expiry_Date.AddDays(-14) Then
                TextBox_CodePt1.Enabled = False
                TextBox_CodePt2.Enabled = False
                TextBox_CodePt3.Enabled = False
                TextBox_CodePt4.Enabled = False
                TextBox_CodePt5.Enabled = False
                Button_Settings_Authorise.Visible = False
                Button_GoToWebSite.Visible = False
                Button_Settings_Clear.Visible = False
            End If
        End If
    End Sub

    Private Sub PCIdentityCode()
        Dim x As Integer
        Dim MName As String
        Dim PCName As String = ""

        '//CTClick PC identity code
        '//1.Assign machine name to variable
        '//2.Assign number of processors to variable
        '//3.Combine the above to give full machine name variable
        '//4.Calculate value of combined variable
        MName = Environment.MachineName
        Dim NoOfPr As String = Environment.ProcessorCount()
        PCName = MName + NoOfPr

        Dim PCNameTotal As Integer

        PCNameTotal = 0

        For x = 1 To Len(PCName)
            PCNameTotal += Asc(Mid(PCName, x, 1))
        Next

        'multiply this value by the number of processors
        PCNameTotal = (PCNameTotal * NoOfPr) + 23

        Label_ThisPc.Text = PCNameTotal

    End Sub

    Private Sub LoadLicenceKey()
        Dim MyReg As RegistryKey
        Dim Decoded As String = ""

        MyReg = Registry.LocalMachine.OpenSubKey("Software\CTCL\LK", False)

        If Not (MyReg Is Nothing) Then
            If Not (MyReg.GetValue("Pw") Is Nothing) Then

                Decoded = MyReg.GetValue("Pw")

                TextBox_CodePt1.Text = Mid(Decoded, 1, 4)
                TextBox_CodePt2.Text = Mid(Decoded, 5, 4)
                TextBox_CodePt3.Text = Mid(Decoded, 9, 4)
                TextBox_CodePt4.Text = Mid(Decoded, 13, 4)
                TextBox_CodePt5.Text = Mid(Decoded, 17, 4)

            End If

            If Not (MyReg.GetValue("Dlu") Is Nothing) Then

                Form_Main.gv_DateLastUsed = MyReg.GetValue("Dlu")

            End If

            If Not (MyReg.GetValue("Dfu") Is Nothing) Then

                Form_Main.gv_DateFirstUsed = MyReg.GetValue("Dfu")

            End If


            MyReg.Close()
            MyReg.Dispose()
        End If

    End Sub

    Public Sub LicenceExpiredCheck()

        Dim r As DialogResult

        'Save the date when the program was first used
        SaveFirstUsed()

        If Date.Now() > Form_Main.gv_Expiry_Date Then
            'expired
            If Form_Main.gv_ProVersion = True Then

                Form_Main.gv_ProVersion = False

                'Ask if they want to go to the website to purchase another licence
                r = MessageBox.Show("Your licence expired on " & Form_Main.gv_Expiry_Date & vbCrLf & _
                                    "Please purchase a new licence from www.clickapp.example" & vbCrLf & _
                                    "Would you like to go to the website now?", _
                                    "Your CTClick Pro licence has expired", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If r = DialogResult.Yes Then
                    '//Go to WEB SITE
                    Try
                        Diagnostics.Process.Start("http://www.clickapp.example")
                    Catch ex As Exception

                    End Try
                End If

            End If
        End If


    End Sub

    Public Sub SaveLastUsed()

        '//Get date and time code was last used
        If Form_Main.gv_CustomerVersion = True Then

            '//If the system date is earlier than the date last used then 
            '//  it has probably been changed to circumvent the trial licence
            '//  - must prevent this
            If Date.Now() > Form_Main.gv_DateLastUsed Then

                Dim MyReg As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\CTCL\LK", True)
                If MyReg Is Nothing Then
                    'Key does not exist yet
                    Registry.LocalMachine.CreateSubKey("Software\CTCL\LK\")
                    MyReg = Registry.LocalMachine.OpenSubKey("Software\CTCL\LK", True)
                End If

                'get current date/time from device
                'save as last used date/time
                MyReg.SetValue("Dlu", Date.Now())

                MyReg.Close()
                MyReg.Dispose()
            End If

        End If
    End Sub

    Public Sub SaveFirstUsed()

        '//Get date and time device first used
        If Form_Main.gv_CustomerVersion = True Then

            Dim MyReg As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\CTCL\LK", True)
            If MyReg Is Nothing Then
                'Key does not exist yet
                Registry.LocalMachine.CreateSubKey("Software\CTCL\LK\")
                MyReg = Registry.LocalMachine.OpenSubKey("Software\CTCL\LK", True)
            End If

            'If first used date/time has not been set up then set it up - this will only happen when the 
            'program is first run
            If MyReg.GetValue("Dfu") Is Nothing Then

                'get current date/time from device
                'save as first used date/time
                MyReg.SetValue("Dfu", Date.Now())

            End If

            MyReg.Close()
            MyReg.Dispose()

        End If
    End Sub

    Private Sub Button_PelriLio_Website_Click(sender As Object, e As EventArgs) Handles Button_PelriLio_Website.Click
        GoToWebSite()
    End Sub


    Private Sub Form_Licence_Load(sender As Object, e As EventArgs) Handles Me.Load
        LicenceCheck()
    End Sub

End Class
