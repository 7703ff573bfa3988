Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports WindowsApplication18

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Runs a test's body on its own STA thread, the way the editor's UI thread runs.</summary>
Public Module Ui

    Public Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim worker As New Thread(Sub()
                                     Try
                                         body()
                                     Catch ex As Exception
                                         failure = ex
                                     End Try
                                 End Sub)
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
        worker.Join()
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>A control, menu item or field of the form, by its name in the code.</summary>
    Public Function Part(Of T)(ByVal owner As Object, ByVal name As String) As T
        Const flags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.IgnoreCase
        Dim prop = owner.GetType().GetProperty(name, flags)
        If prop IsNot Nothing Then Return DirectCast(prop.GetValue(owner), T)
        Return DirectCast(owner.GetType().GetField(name, flags).GetValue(owner), T)
    End Function

    ''' <summary>Lets the form's timers and queued events run for a while.</summary>
    Public Sub Pump(ByVal milliseconds As Integer)
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        While DateTime.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Shows a new editor window with its Temp folder emptied and the zlibtool stand-in on PATH.</summary>
    Public Function StartEditor() As Form1
        Dim temp = Path.Combine(Application.StartupPath, "Temp")
        For Each leftover In Directory.GetFiles(temp, "*.bin*")
            File.Delete(leftover)
        Next
        PutZlibtoolOnPath()
        Dim editor As New Form1()
        editor.Show()
        Return editor
    End Function

    ''' <summary>The zlibtool stand-in lies in Temp; the editor finds it on PATH, as reg.bat sets it.</summary>
    Public Sub PutZlibtoolOnPath()
        Dim folder = Path.Combine(Application.StartupPath, "Temp")
        Dim pathVariable = Environment.GetEnvironmentVariable("PATH")
        If Not pathVariable.StartsWith(folder & ":") Then
            Environment.SetEnvironmentVariable("PATH", folder & ":" & pathVariable)
        End If
    End Sub

    ''' <summary>Runs the zlibtool stand-in in a folder, as the editor does.</summary>
    Public Sub Zlibtool(ByVal folder As String, ByVal arguments As String)
        Dim program = Path.Combine(Application.StartupPath, "Temp", "zlibtool.exe")
        Dim tool = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo(program, arguments) With {.WorkingDirectory = folder})
        tool.WaitForExit()
    End Sub

    ''' <summary>Writes the data packed by the zlibtool stand-in under the given name.</summary>
    Public Function WritePacked(ByVal folder As String, ByVal name As String, ByVal data As Byte()) As String
        Dim packed = Path.Combine(folder, name)
        File.WriteAllBytes(packed, data)
        Zlibtool(folder, name)
        File.Delete(packed)
        File.Move(packed & ".zlib", packed)
        Return packed
    End Function

    ''' <summary>A packed file's contents, unpacked by the zlibtool stand-in in a folder of its own.</summary>
    Public Function ReadPacked(ByVal packed As String) As Byte()
        Dim folder = TempFolder()
        File.Copy(packed, Path.Combine(folder, "packed.bin"))
        Zlibtool(folder, "packed.bin -d")
        Return File.ReadAllBytes(Path.Combine(folder, "packed.bin.unzlib"))
    End Function

    Public Function TextAt(ByVal data As Byte(), ByVal offset As Integer, ByVal length As Integer) As String
        Return Text.Encoding.UTF8.GetString(data, offset, length).Split(ControlChars.NullChar)(0)
    End Function

    ''' <summary>Opens an edit file through File > Open OF, answering the dialog with its path.</summary>
    Public Sub OpenEditFile(ByVal editor As Form1, ByVal editFile As String, Optional ByVal menuItem As String = "OpenOFToolStripMenuItem")
        Using New DialogAnswers(editFile)
            Part(Of ToolStripMenuItem)(editor, menuItem).PerformClick()
        End Using
    End Sub

    ''' <summary>Brings a tab page to the front, and the page that holds its tab control.</summary>
    Public Sub ShowTab(ByVal editor As Form1, ByVal page As String)
        Dim tab As Control = Part(Of TabPage)(editor, page)
        While TypeOf tab Is TabPage
            DirectCast(tab.Parent, TabControl).SelectedTab = DirectCast(tab, TabPage)
            tab = tab.Parent.Parent
        End While
        Application.DoEvents()
    End Sub

    Public Sub Click(ByVal editor As Form1, ByVal button As String)
        Part(Of Button)(editor, button).PerformClick()
    End Sub

    Public Function TempFolder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "pes-editor-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

End Module

''' <summary>
''' Answers the modal dialogs that open while it lives, as a user would: a file dialog gets the next
''' queued path typed into its name box and its Open/Save button pressed ("Cancel" presses Cancel);
''' a message box gets its OK or Yes button. The captions of the message boxes are kept.
''' </summary>
Public Class DialogAnswers
    Implements IDisposable

    Private ReadOnly pending As New Queue(Of String)
    Private WithEvents ticker As New System.Windows.Forms.Timer With {.Interval = 50}
    Public ReadOnly Captions As New List(Of String)

    Public Sub New(ByVal ParamArray answers As String())
        For Each reply In answers
            pending.Enqueue(reply)
        Next
        ticker.Start()
    End Sub

    Private acting As Boolean

    ''' <summary>
    ''' Presses the button after this tick has returned, so that a dialog the press opens in turn
    ''' is answered by the next ticks.
    ''' </summary>
    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs) Handles ticker.Tick
        If acting Then Return
        For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible).ToList()
            Dim nameBox = Descendants(dialog).OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
            Dim press As String()
            If nameBox Is Nothing Then
                Dim message = dialog.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                Captions.Add(dialog.Text & ": " & If(message?.GetValue(dialog), "").ToString())
                press = {"OK", "Yes"}
            ElseIf pending.Count = 0 Then
                Continue For
            Else
                Dim typed = pending.Dequeue()
                If typed = "Cancel" Then
                    press = {"Cancel"}
                Else
                    nameBox.Text = typed
                    press = {"Open", "Save"}
                End If
            End If
            Dim target = Descendants(dialog).OfType(Of Button)().First(Function(b) press.Contains(b.Text.Replace("&", "")))
            acting = True
            dialog.BeginInvoke(New Action(Sub()
                                              acting = False
                                              target.PerformClick()
                                          End Sub))
            Return
        Next
    End Sub

    Private Shared Iterator Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each inner In Descendants(child)
                Yield inner
            Next
        Next
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ticker.Dispose()
    End Sub

End Class
