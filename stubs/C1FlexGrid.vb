' Stand-in for the commercial C1FlexGrid grid control, not the real control: written from the
' calls in Form1.vb and Form1.Designer.vb, with only the members that they use.

''' <summary>
''' A grid that shows a bound DataTable under one fixed row of column names and beside one fixed column.
''' </summary>
Public Class C1FlexGrid
    Inherits Control
    Implements ISupportInitialize

    Private prvObjDatos As Object
    Private prvIntFijas As Integer = 1
    Private prvIntAncho As Integer = 64

    Public ReadOnly Property Rows As New RowCollection(Me)
    Public ReadOnly Property Cols As New ColCollection(Me)

    Public Sub New()
        DoubleBuffered = True
        BackColor = SystemColors.AppWorkspace
    End Sub

    ''' <summary>
    ''' "count,fixed,0,0,0,width,Columns:": the column count, the fixed columns and the default column width.
    ''' </summary>
    Public WriteOnly Property ColumnInfo As String
        Set(value As String)
            Dim prvPartes() As String = value.Split(","c)
            prvIntFijas = CInt(prvPartes(1))
            prvIntAncho = CInt(prvPartes(5))
            Cols.Count = CInt(prvPartes(0))
        End Set
    End Property

    ''' <summary>
    ''' Nothing unbinds; a DataTable gives one row a table row and one column a table column.
    ''' </summary>
    Public WriteOnly Property DataSource As Object
        Set(value As Object)
            prvObjDatos = value
            Dim prvTabla As DataTable = TryCast(value, DataTable)
            If prvTabla IsNot Nothing Then
                Rows.Count = 1 + prvTabla.Rows.Count
                Cols.Count = prvIntFijas + prvTabla.Columns.Count
            End If
            Invalidate()
        End Set
    End Property

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub

    Private Function texto(prvIntFila As Integer, prvIntColumna As Integer) As String
        Dim prvTabla As DataTable = TryCast(prvObjDatos, DataTable)
        Dim c As Integer = prvIntColumna - prvIntFijas
        If prvTabla Is Nothing OrElse c < 0 OrElse c >= prvTabla.Columns.Count OrElse prvIntFila > prvTabla.Rows.Count Then Return ""
        If prvIntFila = 0 Then Return prvTabla.Columns(c).ColumnName
        Return prvTabla.Rows(prvIntFila - 1)(c).ToString()
    End Function

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim y As Integer = 0
        For r = 0 To Rows.Count - 1
            For c = 0 To Cols.Count - 1
                Dim prvCelda As New Rectangle(c * prvIntAncho, y, prvIntAncho - 1, Rows(r).HeightDisplay - 1)
                e.Graphics.FillRectangle(If(r = 0 OrElse c < prvIntFijas, SystemBrushes.Control, SystemBrushes.Window), prvCelda)
                e.Graphics.DrawRectangle(SystemPens.ControlDark, prvCelda)
                TextRenderer.DrawText(e.Graphics, texto(r, c), Font, prvCelda, ForeColor, TextFormatFlags.VerticalCenter)
            Next
            y += Rows(r).HeightDisplay
        Next
    End Sub
End Class

Public Class RowCollection
    Private prvGrid As C1FlexGrid
    Private prvFilas As New List(Of Row)

    ''' <summary>
    ''' The height of each row whose own height is not set.
    ''' </summary>
    Public Property DefaultSize As Integer = 20

    Sub New(prvObjGrid As C1FlexGrid)
        prvGrid = prvObjGrid
        Count = 1
    End Sub

    Public Property Count As Integer
        Get
            Return prvFilas.Count
        End Get
        Set(value As Integer)
            While prvFilas.Count > value
                prvFilas.RemoveAt(prvFilas.Count - 1)
            End While
            While prvFilas.Count < value
                prvFilas.Add(New Row(prvGrid))
            End While
            prvGrid.Invalidate()
        End Set
    End Property

    Default Public ReadOnly Property Item(i As Integer) As Row
        Get
            Return prvFilas(i)
        End Get
    End Property
End Class

Public Class Row
    Private prvGrid As C1FlexGrid
    Private prvIntAlto As Integer = -1

    Sub New(prvObjGrid As C1FlexGrid)
        prvGrid = prvObjGrid
    End Sub

    ''' <summary>
    ''' The row's height in pixels: the rows' DefaultSize until one is set.
    ''' </summary>
    Public Property HeightDisplay As Integer
        Get
            Return If(prvIntAlto < 0, prvGrid.Rows.DefaultSize, prvIntAlto)
        End Get
        Set(value As Integer)
            prvIntAlto = value
            prvGrid.Invalidate()
        End Set
    End Property
End Class

Public Class ColCollection
    Private prvGrid As C1FlexGrid
    Private prvIntCuenta As Integer = 1

    Sub New(prvObjGrid As C1FlexGrid)
        prvGrid = prvObjGrid
    End Sub

    Public Property Count As Integer
        Get
            Return prvIntCuenta
        End Get
        Set(value As Integer)
            prvIntCuenta = value
            prvGrid.Invalidate()
        End Set
    End Property
End Class
