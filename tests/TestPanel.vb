Imports System.Collections.Concurrent
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports App = WindowsApplication1.My.MyProject

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test body on one thread, as the program runs its forms, and closes each message
''' box the program raises, keeping its caption in Captions.
''' </summary>
Public Module TestPanel
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Public ReadOnly Captions As New List(Of String)
    Public Folder As String

    Sub New()
        Dim ui As New Thread(AddressOf Pump) With {.IsBackground = True}
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
    End Sub

    Private Sub Pump()
        Dim closer As New System.Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
        AddHandler closer.Tick, Sub()
                                    For Each f In Application.OpenForms.OfType(Of Form).Where(Function(x) x.Modal).ToArray()
                                        Captions.Add(f.Text)
                                        f.Close()
                                    Next
                                End Sub
        For Each body In Work.GetConsumingEnumerable()
            body()
        Next
    End Sub

    Public Sub Run(body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim
            Work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         End Try
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' Drops the forms of an earlier test, then opens Form_Main as the program does, in a fresh
    ''' folder that is also the working folder, with Labels.csv holding the given lines.
    ''' </summary>
    Public Sub Start(ParamArray labels() As String)
        With App.Forms
            .Form_Main = Nothing : .Form_Labels = Nothing : .Form_Licence = Nothing : .Form_Options = Nothing
            .Form_PostItNote = Nothing : .Form_Reports = Nothing : .Form_SplashScreen = Nothing
        End With
        Captions.Clear()
        If Folder IsNot Nothing Then Directory.Delete(Folder, True)
        Folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(Folder)
        Environment.CurrentDirectory = Folder
        If labels.Length > 0 Then File.WriteAllLines(Folder & "Labels.csv", labels)
        App.Forms.Form_Main.gv_Path = Folder
        App.Forms.Form_Main.Show()
    End Sub

    ''' <summary>Sets a value under Software\CTCL (removes it for Nothing) and returns the old one.</summary>
    Public Function Swap(key As String, name As String, value As Object) As Object
        Using k = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\CTCL\" & key)
            Swap = k.GetValue(name)
            If value Is Nothing Then k.DeleteValue(name, False) Else k.SetValue(name, value)
        End Using
    End Function

    Public Function Stored(key As String, name As String) As Object
        Using k = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\CTCL\" & key)
            Return k?.GetValue(name)
        End Using
    End Function

    Public Function LogLines() As String()
        Return File.ReadAllLines(Folder & "ClickLogs.csv")
    End Function

    Public Function LastFields() As String()
        Return LogLines().Last().Split("|"c)
    End Function
End Module
