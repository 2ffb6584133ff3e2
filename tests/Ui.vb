''' <summary>
''' Runs each test on a thread of its own, as the program's one UI thread: the forms' default
''' instances (My.Forms) belong to the thread that made them, so every test starts with new ones.
''' </summary>
Friend Module Ui

    Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Threading.Thread(
            Sub()
                Try
                    ' Gives the thread its message queue before any form's timer starts.
                    Application.DoEvents()
                    body()
                Catch ex As Exception
                    failure = ex
                Finally
                    For Each form As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                        form.Dispose()
                    Next
                End Try
            End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Lets the forms' timers and messages run until the condition holds or 5 s pass.</summary>
    Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim until As Date = Date.Now.AddSeconds(5)
        Do Until condition() OrElse Date.Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return condition()
    End Function

    ''' <summary>Raises an event on a control through its protected On method, as a user's action does.</summary>
    Sub Raise(ByVal target As Control, ByVal eventName As String, Optional ByVal args As EventArgs = Nothing)
        target.GetType().GetMethod("On" & eventName, BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(target, New Object() {If(args, EventArgs.Empty)})
    End Sub

    Function Rows(ByVal list As PlayList) As String()
        Return list.ListBox1.Items.Cast(Of String)().ToArray()
    End Function

    Function Drop(ByVal data As DataObject) As DragEventArgs
        Return New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.None)
    End Function

    Function DropFiles(ByVal ParamArray files As String()) As DragEventArgs
        Return Drop(New DataObject(DataFormats.FileDrop, files))
    End Function

    ''' <summary>Writes two seconds of 8-bit mono silence at 8000 Hz as name.wav and returns its path.</summary>
    Function Wav(ByVal name As String) As String
        Dim folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "DOMPlayer10.Tests")).FullName
        Dim path As String = IO.Path.Combine(folder, name & ".wav")
        Dim rate As Integer = 8000
        Dim size As Integer = rate * 2
        Using writer As New IO.BinaryWriter(IO.File.Create(path))
            writer.Write(Text.Encoding.ASCII.GetBytes("RIFF"))
            writer.Write(36 + size)
            writer.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt "))
            writer.Write(16)
            writer.Write(CShort(1))
            writer.Write(CShort(1))
            writer.Write(rate)
            writer.Write(rate)
            writer.Write(CShort(1))
            writer.Write(CShort(8))
            writer.Write(Text.Encoding.ASCII.GetBytes("data"))
            writer.Write(size)
            writer.Write(New Byte(size - 1) {})
        End Using
        Return path
    End Function

    ''' <summary>
    ''' Answers the next file dialog that opens: types the file name and presses Open, or presses
    ''' Cancel when fileName is Nothing.
    ''' </summary>
    Sub AnswerDialog(ByVal fileName As String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
                If dialog Is Nothing Then Exit Sub
                timer.Dispose()
                If fileName IsNot Nothing Then dialog.ActiveControl.Text = fileName
                dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = If(fileName Is Nothing, "Cancel", "Open")).PerformClick()
            End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Presses at (10, 5), moves to (30, 25) and releases: the form follows the pointer, less the
    ''' press point, caption and border, and stays put once released.
    ''' </summary>
    Sub DragAndCheck(ByVal form As Form)
        Raise(form, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 5, 0))
        Dim expected As Point = form.PointToScreen(New Point(30, 25))
        expected.Offset(-10, -(5 + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height))
        Raise(form, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 30, 25, 0))
        Assert.Equal(expected, form.Location)
        Raise(form, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 30, 25, 0))
        Raise(form, "MouseMove", New MouseEventArgs(MouseButtons.None, 0, 80, 80, 0))
        Assert.Equal(expected, form.Location)
    End Sub

End Module
