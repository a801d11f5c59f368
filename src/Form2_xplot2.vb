<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form2_xplot2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Both counters are Integer, so they start at zero until assigned.
    ''' </summary>
    Private recordlength As Integer
    Private points_inside_polygon As Integer
    ''' <summary>
    ''' Declared without a size, so this array is Nothing until it is allocated. Reading it or its
    ''' Length before then throws.
    ''' </summary>
    Private x_data_set() As Double 'create single array variabel for x data
    Private y_data_set() As Double 'create single array variabel for y data
    ''' <summary>
    ''' The outer list exists with the form; the inner list is Nothing until a polygon is started.
    ''' Each vertex is a System.Drawing.Point, which holds whole-number X and Y only.
    ''' </summary>
    Private chart2_Polygons As New List(Of List(Of Point))
    Private chart2_NewPolygon As List(Of Point)
    ''' <summary>
    ''' Point is a structure, so this is never Nothing. Until assigned it is (0, 0), which looks the
    ''' same as a real vertex at the origin.
    ''' </summary>
    Private chart2_NewPoint As Point
    ''' <summary>
    ''' These are Double, unlike the Point vertices, so they can hold fractional values. Both start
    ''' at 0 until set.
    ''' </summary>
    Private chart2_Draw_polygon_first_pointlocation_x As Double
    Private chart2_Draw_polygon_first_pointlocation_y As Double
    ''' <summary>
    ''' Starts as False until it is assigned.
    ''' </summary>
    Private chart2_Drawn_polygon_first_click As Boolean
    ''' <summary>
    ''' Two-dimensional and declared without bounds, so it is Nothing until it is allocated with
    ''' both dimensions.
    ''' </summary>
    Private chart2_Data_drawn_polygon_table(,) As Double 'get single selected data units within polygon
    ''' <summary>
    ''' Font holds a GDI handle and implements IDisposable. Replacing this reference does not
    ''' release the previous font.
    ''' </summary>
    Private xplot_font As Font

End Class
