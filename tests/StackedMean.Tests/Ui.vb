Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program the way its exe starts (the application framework shows Stacked_mean) on one
''' UI thread for the whole run, runs test steps on that thread, where the default instances live,
''' and answers the modal dialogs those steps open from a timer, as a user would.
''' </summary>
Friend Module Ui
    Private main_window As Form
    Private ReadOnly data_folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "stacked-mean-tests-" & Guid.NewGuid().ToString("N"))).FullName

    Private Sub Start()
        If main_window IsNot Nothing Then Return
        Dim ui_thread As New Thread(Sub() Stacked_Mean.My.MyApplication.Main(New String() {}))
        ui_thread.SetApartmentState(ApartmentState.STA)
        ui_thread.IsBackground = True
        ui_thread.Start()
        Dim deadline As Date = Date.Now.AddSeconds(60)
        Do Until main_window IsNot Nothing OrElse Date.Now > deadline
            Thread.Sleep(100)
            main_window = Application.OpenForms.OfType(Of Stacked_Mean.Stacked_mean)().FirstOrDefault(Function(f) f.IsHandleCreated)
        Loop
        Assert.NotNull(main_window)
    End Sub

    ''' <summary>The program's default instances, reached on the UI thread.</summary>
    Friend ReadOnly Property Forms As Stacked_Mean.My.MyProject.MyForms
        Get
            Return Stacked_Mean.My.MyProject.Forms
        End Get
    End Property

    Friend Sub Run(action As Action)
        Start()
        Dim failure As ExceptionDispatchInfo = Nothing
        main_window.Invoke(New MethodInvoker(Sub()
                                                 Try
                                                     action()
                                                 Catch ex As Exception
                                                     failure = ExceptionDispatchInfo.Capture(ex)
                                                 End Try
                                             End Sub))
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>Runs action on the UI thread; each modal dialog it opens is answered by the next of
    ''' answers. Fails when a dialog that answers expect does not appear. The answered dialogs are
    ''' disposed here, on the UI thread: left to Mono's finalizer thread, they free their X
    ''' resources while the UI thread draws, which can crash the run.</summary>
    Friend Sub RunAnswering(action As Action, ParamArray answers As Action(Of Form)())
        Run(Sub()
                Dim pending As New Queue(Of Action(Of Form))(answers)
                Dim answered As New HashSet(Of Form)
                Using timer As New Windows.Forms.Timer With {.Interval = 100}
                    AddHandler timer.Tick, Sub()
                                               Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not answered.Contains(f))
                                               If dialog Is Nothing OrElse pending.Count = 0 Then Return
                                               answered.Add(dialog)
                                               pending.Dequeue()(dialog)
                                           End Sub
                    timer.Start()
                    action()
                End Using
                For Each dialog As Form In answered
                    dialog.Dispose()
                Next
                Assert.Empty(pending)
            End Sub)
    End Sub

    Private Function Field(target As Object, name As String) As Object
        Dim type As Type = target.GetType()
        Do Until type Is Nothing
            Dim found As FieldInfo = type.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
            If found IsNot Nothing Then Return found.GetValue(target)
            type = type.BaseType
        Loop
        Throw New MissingFieldException(target.GetType().Name, name)
    End Function

    ''' <summary>Reads a message box into messages ("title: text") and presses its first button.</summary>
    Friend Function Message(messages As List(Of String)) As Action(Of Form)
        Return Sub(dialog)
                   messages.Add(dialog.Text & ": " & CStr(Field(dialog, "msgbox_text")))
                   CType(Field(dialog, "buttons"), Button())(0).PerformClick()
               End Sub
    End Function

    ''' <summary>Types a file name into an open or save dialog, picks filter number filter_index when
    ''' given, and presses Open or Save.</summary>
    Friend Function ChooseFile(file_name As String, Optional filter_index As Integer = 0) As Action(Of Form)
        Return Sub(dialog)
                   Dim file_dialog As Object = Field(dialog, "owner")
                   If filter_index > 0 Then CType(Field(file_dialog, "fileTypeComboBox"), ComboBox).SelectedIndex = filter_index - 1
                   CType(Field(file_dialog, "fileNameComboBox"), ComboBox).Text = file_name
                   CType(Field(file_dialog, "openSaveButton"), Button).PerformClick()
               End Sub
    End Function

    Friend Function ChooseColour(colour As Color) As Action(Of Form)
        Return Sub(dialog)
                   Dim colour_dialog As ColorDialog = Field(dialog, "owner")
                   colour_dialog.Color = colour
                   CType(Field(colour_dialog, "okButton"), Button).PerformClick()
               End Sub
    End Function

    Friend Function ChooseFont(chosen As Font) As Action(Of Form)
        Return Sub(dialog)
                   Dim font_dialog As FontDialog = Field(dialog, "owner")
                   font_dialog.Font = chosen
                   CType(Field(font_dialog, "okButton"), Button).PerformClick()
               End Sub
    End Function

    ''' <summary>Writes a data file of the tests' own and returns its path.</summary>
    Friend Function DataFile(name As String, ParamArray lines As String()) As String
        Dim file_name As String = Path.Combine(data_folder, name)
        File.WriteAllLines(file_name, lines)
        Return file_name
    End Function

    ''' <summary>Opens a data file through the main window's File > Open, as a user does.</summary>
    Friend Sub OpenData(file_name As String)
        RunAnswering(Sub() Forms.Stacked_mean.OpenToolStripMenuItem.PerformClick(), ChooseFile(file_name))
    End Sub

    Private Sub Raise(target As Control, handler As String, args As EventArgs)
        GetType(Control).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {args})
    End Sub

    ''' <summary>Raises a mouse press and release on a control at (x, y), as a click there does.</summary>
    Friend Sub Click(target As Control, x As Integer, y As Integer, Optional button As MouseButtons = MouseButtons.Left)
        Dim args As New MouseEventArgs(button, 1, x, y, 0)
        For Each handler As String In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
            Raise(target, handler, args)
        Next
        Raise(target, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Presses the left button at one point of a control, moves and releases it at another.</summary>
    Friend Sub Drag(target As Control, from_point As Point, to_point As Point)
        Raise(target, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, from_point.X, from_point.Y, 0))
        Raise(target, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, to_point.X, to_point.Y, 0))
        Raise(target, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, to_point.X, to_point.Y, 0))
    End Sub

    ''' <summary>The pixel of a chart axis at a value, found from two pixels' values.</summary>
    Private Function PixelOf(axis As Windows.Forms.DataVisualization.Charting.Axis, value As Double) As Integer
        Dim at_zero As Double = axis.PixelPositionToValue(0)
        Return CInt((value - at_zero) / (axis.PixelPositionToValue(1000) - at_zero) * 1000)
    End Function

    ''' <summary>Clicks the corners of a rectangle, given in the chart's values, and closes the
    ''' polygon with a right click.</summary>
    Friend Sub DrawRectangle(chart As Windows.Forms.DataVisualization.Charting.Chart, x_low As Double, y_low As Double, x_high As Double, y_high As Double)
        Dim area = chart.ChartAreas(0)
        Dim left As Integer = PixelOf(area.AxisX, x_low), right As Integer = PixelOf(area.AxisX, x_high)
        Dim bottom As Integer = PixelOf(area.AxisY, y_low), top As Integer = PixelOf(area.AxisY, y_high)
        Click(chart, left, top)
        Click(chart, right, top)
        Click(chart, right, bottom)
        Click(chart, left, bottom)
        Click(chart, (left + right) \ 2, (top + bottom) \ 2, MouseButtons.Right)
    End Sub
End Module
