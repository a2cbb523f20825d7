''' <summary>Opens panels on the sample flowsheet the way the host does, types into them and answers their dialogs.</summary>
Public Module Host
    Private ReadOnly SampleFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sample.flowsheet")

    ''' <summary>Writes the sample flowsheet with the given lines appended (a later line sets a member again) to a new file.</summary>
    Public Function SampleWith(ParamArray lines() As String) As String
        Dim path As String = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(path, IO.File.ReadAllLines(SampleFile).Concat(lines))
        Return path
    End Function

    ''' <summary>Opens the panel on the block of the flowsheet file as the host does, and shows it.</summary>
    Public Function Open(ByVal flowsheetFile As String, ByVal blockName As String, ByVal progId As String) As Form
        Dim window As Form = SimHost.OpenPanel(SimHost.Flowsheet.Load(flowsheetFile).Resolve(blockName), progId)
        window.Show()
        window.Activate()
        Application.DoEvents()
        Return window
    End Function

    ''' <summary>
    ''' Focuses the box, selects its text and types the characters into it as the keyboard does,
    ''' each a WM_CHAR message to the box (Enter is vbCr, Backspace ChrW(8)).
    ''' </summary>
    Public Sub TypeInto(ByVal box As TextBox, ByVal characters As String)
        box.Focus()
        box.SelectAll()
        Dim windowProcedure = GetType(TextBox).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For Each character As Char In characters
            windowProcedure.Invoke(box, {Message.Create(box.Handle, &H102, New IntPtr(AscW(character)), IntPtr.Zero)})
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>Brings the tab page that holds the control to the front, as a user does to see it.</summary>
    Public Sub ShowPageOf(ByVal control As Control)
        Do Until TypeOf control Is TabPage
            control = control.Parent
        Loop
        CType(control.Parent, TabControl).SelectedTab = control
        Application.DoEvents()
    End Sub

    ''' <summary>Lets the panel's timers run until the condition holds, for two seconds at most.</summary>
    Public Sub WaitUntil(ByVal condition As Func(Of Boolean))
        Dim deadline As Date = Now.AddSeconds(2)
        Do Until condition() OrElse Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>
    ''' Runs the action, answering the modal window it opens (a message box or the upstream-block
    ''' dialog) with answer; gives back the text of a message box.
    ''' </summary>
    Public Function Answering(ByVal answer As Action(Of Form), ByVal action As Action) As String
        Dim message As String = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                If dialog Is Nothing Then Return
                timer.Stop()
                ' Mono's message box draws its text and keeps it in this field.
                message = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(dialog)
                answer(dialog)
            End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return message
    End Function

    ''' <summary>An answer that clicks the dialog's button with that text.</summary>
    Public Function Clicking(ByVal button As String) As Action(Of Form)
        Return Sub(dialog) dialog.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = button).PerformClick()
    End Function
    ''' <summary>An answer that types the file name into a file dialog and clicks its button (Save or Open).</summary>
    Public Function Choosing(ByVal fileName As String, ByVal button As String) As Action(Of Form)
        Return Sub(dialog)
                   dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                   Clicking(button)(dialog)
               End Sub
    End Function

    ''' <summary>Types the text into a grid cell as a user does: into edit mode, the text, out of edit mode.</summary>
    Public Sub EditCell(ByVal grid As DataGridView, ByVal row As Integer, ByVal column As Integer, ByVal text As String)
        grid.CurrentCell = grid.Item(column, row)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        grid.EndEdit()
        Application.DoEvents()
    End Sub

    ''' <summary>Raises a control's event as its user would, by its protected On method (such as "OnDoubleClick").</summary>
    Public Sub Raise(ByVal control As Control, ByVal onMethod As String)
        control.GetType().GetMethod(onMethod, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
        Application.DoEvents()
    End Sub
End Module
