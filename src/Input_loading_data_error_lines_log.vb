''' <summary>
''' Declares a public class with no members in this declaration.
''' </summary>
Public Class Input_loading_data_error_lines_log

End Class
