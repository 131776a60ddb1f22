Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the tests' steps on one UI thread, against the stand-in server, with the stand-in browser
''' engine, and an address handler that writes what it opens to a file.
''' </summary>
Public Module Host
    Public Const Port As Integer = 8643
    Private ReadOnly Requests As New StringWriter
    Private ReadOnly Work As New BlockingCollection(Of Action)

    Sub New()
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & Port & "/")
        Environment.SetEnvironmentVariable("MONO_BROWSER_ENGINE", "webkit")
        Dim browser As String = Path.Combine(Folder, "browser.sh")
        File.WriteAllText(browser, "#!/bin/sh" & vbLf & "echo ""$1"" >> '" & Opened & "'" & vbLf)
        Diagnostics.Process.Start("chmod", "+x " & browser).WaitForExit()
        Environment.SetEnvironmentVariable("BROWSER", browser)
        Console.SetOut(TextWriter.Synchronized(Requests))
        WebServer.Server.Start(Port, Path.Combine(Folder, "www"))
        WaitForDisplay()
        Dim thread As New Thread(Sub()
                                     For Each job As Action In Work.GetConsumingEnumerable()
                                         job()
                                     Next
                                 End Sub) With {.IsBackground = True}
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
    End Sub

    ''' <summary>
    ''' Mono's WinForms tries the X display once a process, so the tests wait until the X server takes a
    ''' client, and keep that client so that the server does not reset between them.
    ''' </summary>
    Private Sub WaitForDisplay()
        Dim waited As Integer = 0
        While XOpenDisplay(IntPtr.Zero) = IntPtr.Zero
            If waited >= 60000 Then Throw New InvalidOperationException("no X server takes a client at DISPLAY=" & Environment.GetEnvironmentVariable("DISPLAY"))
            Thread.Sleep(250)
            waited += 250
        End While
    End Sub

    Private Declare Function XOpenDisplay Lib "libX11" (name As IntPtr) As IntPtr

    ''' <summary>Runs a test's steps on the UI thread.</summary>
    Public Sub Run(steps As Action)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim
        Work.Add(Sub()
                     Try
                         steps()
                     Catch ex As Exception
                         failure = ex
                     End Try
                     done.Set()
                 End Sub)
        If Not done.Wait(120000) Then Throw New TimeoutException("the window did not answer")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>What the stand-in server was asked for since the mark.</summary>
    Public Function RequestsSince(mark As Integer) As String
        Return Requests.ToString().Substring(mark)
    End Function

    Public Function RequestMark() As Integer
        Return Requests.ToString().Length
    End Function
End Module

''' <summary>The user's side of the program's main window.</summary>
Public Module Ui
    Public ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory
    Public ReadOnly Opened As String = Path.Combine(Folder, "opened.txt")

    ''' <summary>Starts the program's main window, on a new database unless it is a restart.</summary>
    Public Function Start(Optional restart As Boolean = False) As frmPadSubmitter
        If Not restart Then File.Delete(Path.Combine(Folder, "PadDb.mdb"))
        File.Delete(Opened)
        Dim form As New frmPadSubmitter
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Does a user's step and answers each message box it shows; returns "caption: text" of each.</summary>
    Public Function Answer(userStep As Action, Optional heard As Action(Of String) = Nothing) As String
        Dim said As String = ""
        Using timer As New Windows.Forms.Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
                                           If box.GetType().Name = "MessageBoxForm" Then
                                               Dim message As String = box.Text & ": " & CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                                               said &= message & vbLf
                                               heard?.Invoke(message)
                                               box.Close()
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            userStep()
        End Using
        Return said
    End Function

    ''' <summary>Raises a control's event as the control does on a user's click.</summary>
    Public Sub Raise(control As Control, onEvent As String, e As EventArgs)
        control.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
    End Sub

    Public Function Field(name As String) As FieldInfo
        Return GetType(frmPadSubmitter).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance)
    End Function

    ''' <summary>Counts rows in the program's database, through the program's own data layer.</summary>
    Public Function Count(sql As String) As Integer
        Dim con As New OleDbConnection With {.ConnectionString = DbProvider + DbSource}
        Dim ds As New Data.DataSet
        Call New OleDbDataAdapter(sql, con).Fill(ds, "Count")
        Return ds.Tables("Count").Rows.Count
    End Function

    ''' <summary>The exit job ends the whole process, so its test starts this, which closes the window.</summary>
    Public Sub Main()
        Dim form As frmPadSubmitter = Start(restart:=True)
        Console.SetOut(New StreamWriter(Console.OpenStandardOutput()) With {.AutoFlush = True})
        Answer(AddressOf form.Close, AddressOf Console.WriteLine)
    End Sub
End Module
