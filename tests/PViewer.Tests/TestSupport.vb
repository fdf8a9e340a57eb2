Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Helpers for the tests: small .clg logs as formats.md describes them, calls of Form1's private
''' handlers, and answers to the dialogs the program opens.
''' </summary>
Friend Module TestSupport

    ''' <summary>The logs' folder, named with capitals: the program must keep a folder's case.</summary>
    Friend ReadOnly TestDir As String = Path.Combine(Path.GetTempPath(), "PViewer-Tests")

    ''' <summary>
    ''' A .clg log with an external temperature (column 6) and a humidity (column 8) item. Record k
    ''' is at t0 + k * interval with the state stateOf(k) and the raw values 235 + k and 500.
    ''' </summary>
    Friend Function MakeClg(ByVal name As String, ByVal count As Integer, Optional ByVal interval As Integer = 60, _
                            Optional ByVal stateOf As Func(Of Integer, Integer) = Nothing, _
                            Optional ByVal t0 As Integer = 536457600) As String
        Directory.CreateDirectory(TestDir)
        Dim file As String = Path.Combine(TestDir, name)
        Dim buf(512 + count * 12 - 1) As Byte
        Dim put = Sub(pos As Integer, value As Integer) BitConverter.GetBytes(value).CopyTo(buf, pos)
        put(0, buf.Length) : put(4, 512)
        Text.Encoding.ASCII.GetBytes("SAMPLE-MODEL").CopyTo(buf, 16)
        put(32, &H5000000) : put(36, 12) : put(40, 345)
        BitConverter.GetBytes(CShort(interval)).CopyTo(buf, 128)
        BitConverter.GetBytes(CShort(2)).CopyTo(buf, 130)
        put(132, count) : put(136, t0) : put(140, t0 + (count - 1) * interval)
        Dim descriptors() As Byte = {1, 2, 0, 0, 0, 2, 14, 0, 2, 2, 0, 0, 0, 2, 4, 0}
        descriptors.CopyTo(buf, 160)
        For k As Integer = 0 To count - 1
            Dim pos As Integer = 512 + k * 12
            put(pos, t0 + k * interval)
            put(pos + 4, If(stateOf Is Nothing, &H80000003, stateOf(k)))
            BitConverter.GetBytes(CShort(235 + k)).CopyTo(buf, pos + 8)
            BitConverter.GetBytes(CShort(500)).CopyTo(buf, pos + 10)
        Next
        IO.File.WriteAllBytes(file, buf)
        IO.File.Delete(MemoFile(file))
        Return file
    End Function

    ''' <summary>The memo file beside a log: its file name lowercased, with "m" before the extension.</summary>
    Friend Function MemoFile(ByVal log As String) As String
        Return Path.Combine(Path.GetDirectoryName(log), Path.GetFileNameWithoutExtension(log).ToLower & "m" & Path.GetExtension(log).ToLower)
    End Function

    ''' <summary>Calls a member of the program that only its own handlers reach.</summary>
    Friend Function CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Dim t As Type = If(TypeOf target Is Type, DirectCast(target, Type), target.GetType)
        Return t.InvokeMember(name, BindingFlags.InvokeMethod Or BindingFlags.NonPublic Or BindingFlags.Public Or _
                              BindingFlags.Instance Or BindingFlags.Static, Nothing, If(TypeOf target Is Type, Nothing, target), args)
    End Function

    Friend Function GetField(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    ''' <summary>
    ''' Runs action while answer handles each form that opens on top of it (a dialog or a message
    ''' box), from a timer on the same thread, as a user would answer it.
    ''' </summary>
    Friend Sub WithDialogs(ByVal answer As Action(Of Form), ByVal action As Action)
        Dim seen As New List(Of Form)
        For Each f As Form In Application.OpenForms
            seen.Add(f)
        Next
        Dim tmr As New Timer With {.Interval = 200}
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms
                                     If Not seen.Contains(f) AndAlso f.Visible Then
                                         seen.Add(f)
                                         answer(f)
                                         Exit For
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        Try
            action()
        Finally
            tmr.Stop()
            tmr.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' What a dialog says: the text of every control on it and, for Mono's message box, which draws
    ''' its message, that message (msgbox_text).
    ''' </summary>
    Friend Function AllText(ByVal parent As Control) As String
        Dim s As String = parent.Text
        Dim msg As FieldInfo = parent.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If msg IsNot Nothing Then s &= vbLf & CStr(msg.GetValue(parent))
        For Each c As Control In parent.Controls
            s &= vbLf & AllText(c)
        Next
        Return s
    End Function

    ''' <summary>Drops a file on a form, as a user drags it from a file manager.</summary>
    Friend Sub Drop(ByVal target As Control, ByVal file As String)
        CallPrivate(target, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {file}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
    End Sub

    ''' <summary>Presses the button with the given text on a dialog or message box.</summary>
    Friend Sub Press(ByVal f As Form, ByVal text As String)
        Dim b As Button = Nothing
        Dim walk As Action(Of Control) = Sub(c)
                                             If TypeOf c Is Button AndAlso c.Text = text Then b = DirectCast(c, Button)
                                             For Each k As Control In c.Controls : walk(k) : Next
                                         End Sub
        walk(f)
        b.PerformClick()
    End Sub

    ''' <summary>
    ''' Under the test host the program's folder (Application.StartupPath) is the host's: the shipped
    ''' INIT files are put there, with the language given, as a user's first start finds them.
    ''' </summary>
    Friend Function ResetIni(Optional ByVal lang As Integer = 0) As String
        Dim dir As String = Path.Combine(Application.StartupPath, "INIT")
        Directory.CreateDirectory(dir)
        For Each f As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "INIT"))
            File.Copy(f, Path.Combine(dir, Path.GetFileName(f)), True)
        Next
        Dim ini As String = Path.Combine(dir, "P-Viewer.INI")
        File.WriteAllText(ini, File.ReadAllText(ini).Replace("Language=0", "Language=" & lang))
        Return ini
    End Function

    ''' <summary>A Form1 that has run its own Load, as at a start.</summary>
    Friend Function LoadedForm1() As Form1
        Dim frm As Form1 = P_Viewer.My.MyProject.Forms.Form1
        If Not frm.Visible Then
            ResetIni()
            frm.Show()
            Application.DoEvents()
        End If
        Return frm
    End Function

End Module
