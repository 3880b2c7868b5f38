Imports System.Reflection

''' <summary>
''' Drives the program's windows from a test: a fresh main window through the program's default
''' instance, handlers called by name, and answers for the modal windows that a handler opens.
''' </summary>
Friend Module Ui
    Public ReadOnly Property AppPath As String
        Get
            Return Application.StartupPath
        End Get
    End Property

    Public ReadOnly Property Settings As fentaVo.My.MySettings
        Get
            Return fentaVo.My.MySettings.Default
        End Get
    End Property

    ''' <summary>The main window as the program starts it, shown with the python path set to a folder under the test folder.</summary>
    Public Function Main(Optional section As String = Nothing, Optional debugmode As Boolean = False, Optional lastsection As Integer = -1, Optional python As String = "tmp") As fentaVofrm
        fentaVo.My.MyProject.Forms.fentaVofrm = Nothing
        For Each p As System.Configuration.SettingsProperty In Settings.Properties
            Settings(p.Name) = ComponentModel.TypeDescriptor.GetConverter(p.PropertyType).ConvertFromInvariantString(CStr(p.DefaultValue))
        Next
        Settings.pythonpath = Path.Combine(AppPath, python)
        Settings.debugmode = debugmode
        Settings.lastsection_index = lastsection
        Settings.lastaddon_index = -1
        Dim app As New fentaVo.My.MyApplication
        CallPrivate(app, "OnCreateMainForm")
        Dim frm As fentaVofrm = GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app)
        frm.Show()
        Application.DoEvents()
        If section IsNot Nothing Then frm.sectionscmb.SelectedItem = section
        Return frm
    End Function

    ''' <summary>Calls a window's event handler, private or not, as a click would.</summary>
    Public Sub Click(target As Object, handler As String)
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, New Object() {target, EventArgs.Empty})
    End Sub

    ''' <summary>Calls a handler as Click does; returns the message of an exception it throws, or Nothing.</summary>
    Public Function Failed(target As Object, handler As String) As String
        Try
            Click(target, handler)
            Return Nothing
        Catch ex As TargetInvocationException
            Return ex.InnerException.Message
        End Try
    End Function

    ''' <summary>Calls a private method of the program by name.</summary>
    Public Function CallPrivate(target As Object, name As String, ParamArray args() As Object) As Object
        Dim t As Type = If(TypeOf target Is Type, CType(target, Type), target.GetType())
        Dim m = t.GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.Static)
        Return m.Invoke(If(TypeOf target Is Type, Nothing, target), args)
    End Function

    ''' <summary>
    ''' Answers the modal windows that open while the test goes on, in order: each answer gets the
    ''' window (a program window, a message box or an input box) and must close it. A window that an
    ''' answer itself opens needs an Answer of its own, set up inside that answer. Stopping the timer
    ''' it returns drops the answers that no window took.
    ''' </summary>
    Public Function Answer(ParamArray answers() As Action(Of Form)) As Timer
        Dim pending As New Queue(Of Action(Of Form))(answers)
        Dim seen As New HashSet(Of Form)
        For Each f As Form In Application.OpenForms
            seen.Add(f)
        Next
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If seen.Contains(f) OrElse Not f.Visible Then Continue For
                                   seen.Add(f)
                                   If pending.Count = 0 Then t.Stop() : Return
                                   ' Mono's finalizer of a closed dialog leaves its owner, a main window the test has
                                   ' disposed by then, which throws and ends the run; the test disposes none of them.
                                   GC.SuppressFinalize(f)
                                   pending.Dequeue()(f)
                                   If pending.Count = 0 Then t.Stop()
                                   Return
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>Presses the button with this text (message boxes: "OK", "Yes", "No").</summary>
    Public Function Press(text As String) As Action(Of Form)
        Return Sub(f) FindAll(Of Button)(f).First(Function(b) b.Text.Replace("&", "") = text).PerformClick()
    End Function

    ''' <summary>Answers a message box with the button, noting the box's text.</summary>
    Public Function Noting(into As List(Of String), button As String) As Action(Of Form)
        Return Sub(f)
                   into.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                   Press(button)(f)
               End Sub
    End Function

    ''' <summary>Types the text into an input box and presses OK.</summary>
    Public Function Type(text As String) As Action(Of Form)
        Return Sub(f)
                   FindAll(Of TextBox)(f).First().Text = text
                   Press("OK")(f)
               End Sub
    End Function

    Public Function FindAll(Of T As Control)(root As Control) As List(Of T)
        Dim found As New List(Of T)
        For Each c As Control In root.Controls
            If TypeOf c Is T Then found.Add(CType(c, T))
            found.AddRange(FindAll(Of T)(c))
        Next
        Return found
    End Function

    ''' <summary>Lays stubs/standin as this program; returns the log where it notes each start.</summary>
    Public Function Standin(exe As String) As String
        Directory.CreateDirectory(Path.GetDirectoryName(exe))
        File.Copy(Path.Combine(AppPath, "..", "..", "..", "stubs", "standin"), exe, True)
        Process.Start("chmod", "+x " & exe).WaitForExit()
        Dim log = Path.Combine(AppPath, "tmp", "standin.log")
        File.Delete(log)
        Environment.SetEnvironmentVariable("FENTAVO_STANDIN_LOG", log)
        Return log
    End Function

    ''' <summary>Waits up to 10 s for the count-th start noted in the log and returns the arguments it was given.</summary>
    Public Function Started(log As String, count As Integer) As String
        Dim limit = Now.AddSeconds(10)
        While Now < limit AndAlso Not (File.Exists(log) AndAlso File.ReadAllLines(log).Length >= count)
            Threading.Thread.Sleep(50)
        End While
        Return File.ReadAllLines(log)(count - 1).Split(vbTab.ToCharArray(), 2)(1)
    End Function

    ''' <summary>Lets the section's text name reach its lower-case folder, as stubs/start links them.</summary>
    Public Sub LinkSection(section As String)
        Dim p = Path.Combine(AppPath, "addons", section)
        If Not Directory.Exists(p) Then Process.Start("ln", "-s " & LCase(section) & " " & p).WaitForExit()
    End Sub

    ''' <summary>A section folder made anew, with an add-on folder for each name (addon.xml at version 1.0.0).</summary>
    Public Function MakeSection(section As String, ParamArray addons() As String) As String
        Dim dir As String = Path.Combine(AppPath, "addons", LCase(section))
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
        Directory.CreateDirectory(dir)
        For Each a In addons
            MakeAddon(Path.Combine(dir, a), a)
        Next
        Return dir
    End Function

    Public Sub MakeAddon(dir As String, id As String, Optional version As String = "1.0.0")
        Directory.CreateDirectory(dir)
        File.WriteAllText(Path.Combine(dir, "addon.xml"), "<?xml version=""1.0"" encoding=""UTF-8""?>" & vbCrLf &
            "<addon id=""" & id & """ name=""" & id & " title"" version=""" & version & """ provider-name=""tester"">" & vbCrLf &
            "  <extension point=""xbmc.addon.metadata""><description>about " & id & "</description></extension>" & vbCrLf & "</addon>")
    End Sub
End Module
