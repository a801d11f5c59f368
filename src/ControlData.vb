''' <summary>
''' Groups three strings: a control name, a property name and that property's data.
''' </summary>
Public Class ControlData
    Public ControlName As String
    Public ControlProperty As String
    Public ActualControlData As String
End Class
