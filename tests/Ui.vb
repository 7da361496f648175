<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Test helpers: answer the dialogs an action shows, and run fixed T-SQL on the test database.</summary>
Friend Module Ui
    ''' <summary>Runs an action, closes each message box it shows and returns their texts; other
    ''' dialogs are handed to answer.</summary>
    Function Messages(action As Action, Optional answer As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim dialogs As List(Of Form) = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList()
                answered.IntersectWith(dialogs)
                For Each dialog As Form In dialogs
                    If dialog.GetType().Name = "MessageBoxForm" Then
                        seen.Add(CStr(dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog)))
                        dialog.Close()
                    ElseIf answer IsNot Nothing AndAlso answered.Add(dialog) Then
                        answer(dialog)
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
            For i As Integer = 1 To 5
                Application.DoEvents()
            Next
        Finally
            timer.Stop()
        End Try
        Return seen
    End Function

    Sub RunSql(statement As String)
        ConnOpen_SQL()
        Call New SqlClient.SqlCommand(statement, conn1).ExecuteNonQuery()
    End Sub

    ''' <summary>Registers this computer through 系統綁定電腦資訊 when it is not registered yet.</summary>
    Sub RegisterComputer()
        Using form As New 系統綁定電腦資訊
            Messages(Sub()
                         form.Show()
                         form.電腦註冊_tb.PerformClick()
                     End Sub)
        End Using
    End Sub

    ''' <summary>Raises a control's event as the user's action does, through its handlers.</summary>
    Sub Raise(control As Control, owner As Type, key As String, args As EventArgs)
        Dim events = CType(GetType(ComponentModel.Component).GetProperty("Events", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(control), ComponentModel.EventHandlerList)
        events(owner.GetField(key, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)).DynamicInvoke(control, args)
    End Sub

    ''' <summary>A click on a grid's cell (row -1: its column header).</summary>
    Sub ClickCell(grid As DataGridView, column As Integer, row As Integer)
        Raise(grid, GetType(DataGridView), "CellClickEvent", New DataGridViewCellEventArgs(column, row))
    End Sub

    ''' <summary>A click that selects a grid's cell and ends with the mouse button let go.</summary>
    Sub ClickLine(grid As DataGridView, column As Integer, row As Integer)
        grid.CurrentCell = grid(column, row)
        Raise(grid, GetType(Control), "MouseUpEvent", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        grid.Refresh()
    End Sub

    ''' <summary>Shows a form as the main window's MDI child, as its menu does, with the given rights.</summary>
    Function Opened(Of T As {Form, New})(ParamArray rights As Integer()) As T
        For i As Integer = 1 To 11
            CC(i) = rights.Contains(i)
        Next
        Dim main As HT_ERP_SELLINGPI = Global.RENVETOR.My.MyProject.Forms.HT_ERP_SELLINGPI
        main.Show()
        Dim form As New T With {.MdiParent = main}
        Messages(Sub() form.Show())
        Return form
    End Function

    Function RowOf(grid As DataGridView, column As String, value As String) As Integer
        Return grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells(column).Value.ToString = value).Index
    End Function

    ''' <summary>Answers a file dialog shown as dialogForm: picks the file, or cancels when there is none.</summary>
    Sub PickFile(dialog As FileDialog, dialogForm As Form, file As String)
        If file IsNot Nothing Then
            GetType(FileDialog).GetField("fileNames", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(dialog, {file})
            GetType(FileDialog).GetField("disable_form_closed_event", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(dialog, True)
        End If
        dialogForm.BeginInvoke(Sub() dialogForm.DialogResult = If(file Is Nothing, DialogResult.Cancel, DialogResult.OK))
    End Sub

    Sub Press(box As TextBox, key As Char)
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {New KeyPressEventArgs(key)})
    End Sub
End Module
