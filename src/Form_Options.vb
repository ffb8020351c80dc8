Imports Microsoft.Win32

Public Class Form_Options

    ' Loads on creation, not on Load: closing the window disposes it, and the new one that My.Forms
    ' makes for the idle flash's timer is never shown.
    Public Sub New()
        InitializeComponent()
        Call LoadSettings()

    End Sub

  Public Sub SaveSettings()

    ' Only licensed copies write the setting, and only when the clock is past gv_DateLastUsed;
    ' otherwise Save does nothing.
    If Form_Main.gv_CustomerVersion Then

      If Now > Form_Main.gv_DateLastUsed Then
        Dim lv_RegistryKey As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\CTCL\Options", True)

        If lv_RegistryKey Is Nothing Then
          Registry.LocalMachine.CreateSubKey("Software\CTCL\Options\").Close()
          lv_RegistryKey = Registry.LocalMachine.OpenSubKey("Software\CTCL\Options", True)
        End If

        ' A Decimal is written as a string value, which CDec parses back on load.
        lv_RegistryKey.SetValue("FlashDelay", Me.NumericUpDown_FlashAlertMinutes.Value)
        'sets the value for the specified item in the opened subkey - creating if necessary

        lv_RegistryKey.Close()
        lv_RegistryKey.Dispose()
        lv_RegistryKey = Nothing
      End If
    End If

  End Sub

  Public Sub LoadSettings()

    Dim lv_RegistryKey As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\CTCL\Options", False)   'true makes it read-write

    If lv_RegistryKey Is Nothing Then
      'No such key present
    Else

      If lv_RegistryKey.GetValue("FlashDelay") IsNot Nothing Then
        Me.NumericUpDown_FlashAlertMinutes.Value = CDec(lv_RegistryKey.GetValue("FlashDelay"))
      Else
        ' If the key exists but the value is missing, this gives 10; with no key, the control
        ' keeps its designer value of 0.
        Me.NumericUpDown_FlashAlertMinutes.Value = 10

      End If
      lv_RegistryKey.Close()
      lv_RegistryKey.Dispose()
      lv_RegistryKey = Nothing
    End If

  End Sub

  Private Sub Button_Save_Click(sender As System.Object, e As System.EventArgs) Handles Button_Save.Click
    Try
      Call SaveSettings()
    Catch ex As Exception When TypeOf ex Is Security.SecurityException OrElse TypeOf ex Is UnauthorizedAccessException
      ' The options key is machine-wide, so a user without the right to write it is told so.
      MsgBox("The setting could not be saved." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "CTClick options")
    End Try
  End Sub
End Class
