Imports System.Reflection

''' <summary>
''' Runs code that opens modal forms. A timer, which Mono still ticks inside a modal loop, records and
''' closes each message box, and hands any other modal form (a file dialog) to the given answer.
''' </summary>
Module Ui
    Function Modal(act As Action, Optional answer As Action(Of Form) = Nothing) As List(Of String)
        Dim messages As New List(Of String)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If Not f.Modal Then Continue For
                    If f.GetType().Name = "MessageBoxForm" Then
                        messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                        f.Close()
                    ElseIf answer IsNot Nothing Then
                        answer(f)
                    End If
                Next
            End Sub
        timer.Start()
        Try
            act()
        Finally
            timer.Dispose()
        End Try
        Return messages
    End Function

    ''' <summary>Answers Mono's save dialog with a file name and its Save button.</summary>
    Function SaveAs(path As String) As Action(Of Form)
        Return Sub(f)
                   Dim all = Controls(f)
                   all.OfType(Of ComboBox).First(Function(c) c.Visible AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   all.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Save").PerformClick()
               End Sub
    End Function

    ''' <summary>A new path in the temp folder; given lines, the file is written with them.</summary>
    Function TempFile(ext As String, ParamArray lines As String()) As String
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ext)
        If lines.Length > 0 Then File.WriteAllLines(path, lines)
        Return path
    End Function

    ''' <summary>Checks that the file holds the text in UTF-8 without a byte-order mark, then removes it.</summary>
    Sub AssertWrittenWithoutBom(path As String, text As String)
        Assert.Equal(New Text.UTF8Encoding(False).GetBytes(text), File.ReadAllBytes(path))
        File.Delete(path)
    End Sub

    ''' <summary>Saves through the button and Mono's save dialog, then checks the message and the file.</summary>
    Sub SavesWithoutByteOrderMark(save As Button, box As TextBoxBase, ext As String)
        Dim path = TempFile(ext)
        Dim shown = Modal(Sub() save.PerformClick(), SaveAs(path))
        Assert.Equal("Color Palette saved to " & path, Assert.Single(shown))
        AssertWrittenWithoutBom(path, box.Text)
    End Sub

    Function Controls(parent As Control) As List(Of Control)
        Dim all As New List(Of Control)
        For Each c As Control In parent.Controls
            all.Add(c)
            all.AddRange(Controls(c))
        Next
        Return all
    End Function
End Module
