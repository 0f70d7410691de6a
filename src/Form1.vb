' Builds a four-row table of ids, names and ages when the form loads, and lets four buttons bind
' it to one of two grids in a small or large Tahoma font. Each click first rebinds the chosen grid
' with asignarDatasource and then sets its font from fuentes. The second grid's buttons also set
' every row's height afterwards, 16 for the small font and 22 for the large one. The table must
' exist before any click, so it depends on Load having run.
Imports System.Drawing

Public Class Form1

    ''' <summary>
    ''' One table shared by both grids, created once in Form1_Load.
    ''' </summary>
    Dim prvTabla1 As DataTable

    Dim prvBlnAcceso As Boolean = False


    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        prvTabla1 = New DataTable
        prvTabla1.Columns.Add("Id_Code", GetType(Integer))
        prvTabla1.Columns.Add("Nombre", GetType(String))
        prvTabla1.Columns.Add("Edad", GetType(Integer))

        prvTabla1.Rows.Add(1, "Luis", -1)
        prvTabla1.Rows.Add(2, "Sebastian", 0)
        prvTabla1.Rows.Add(3, "Luisa", -1)
        prvTabla1.Rows.Add(4, "Laura", 0)

    End Sub

    Private Sub BtnFuentes_Click(sender As Object, e As EventArgs) Handles BtnFuentes.Click

        asignarDatasource(C1FlexGrid1)

        C1FlexGrid1.Font = fuentes(False)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim prvLngAlto As Integer = 16

        asignarDatasource(C1FlexGrid2)

        C1FlexGrid2.Font = fuentes(False)

        For i = 0 To C1FlexGrid2.Rows.Count - 1
            C1FlexGrid2.Rows(i).HeightDisplay = prvLngAlto
        Next

    End Sub

    ''' <summary>
    ''' The parameter is Object, so these member calls are late bound and resolved at run time; the
    ''' caller must pass a grid that has DataSource, Rows and Cols.
    ''' </summary>
    Sub asignarDatasource(prvObjFlex As Object)

        With prvObjFlex
            'Asignar codigo datasource
            .DataSource = Nothing
            ' Unbinding and cutting down to one row and one column clears the previous layout
            ' before the table is bound again.
            .Rows.Count = 1
            .Cols.Count = 1

            .DataSource = prvTabla1
        End With
    End Sub

    ''' <summary>
    ''' Returns Tahoma at 8.25 points when prvBlnGrande is False and 12 points when True; the four
    ''' style flags are always False, so the combined style is 0 Or 0 Or 0 Or 0, which is Regular.
    ''' </summary>
    Function fuentes(prvBlnGrande As Boolean) As Font

        Dim ItemNegrita As Boolean = False
        Dim ItemCursiva As Boolean = False
        Dim ItemTachado As Boolean = False
        Dim ItemSubrayado As Boolean = False

        Dim prvNewFont As Font

        'Asignar fuentes iguales a VB6

        If prvBlnGrande = False Then

            prvNewFont = New Font("Tahoma", 8.25!, CType(CInt(IIf(ItemNegrita, FontStyle.Bold, FontStyle.Regular)) Or
                                                  CInt(IIf(ItemCursiva, FontStyle.Italic, FontStyle.Regular)) Or
                                                  CInt(IIf(ItemTachado, FontStyle.Strikeout, FontStyle.Regular)) Or
                                                  CInt(IIf(ItemSubrayado, FontStyle.Underline, FontStyle.Regular)), FontStyle))
        Else

            prvNewFont = New Font("Tahoma", 12.0!, CType(CInt(IIf(ItemNegrita, FontStyle.Bold, FontStyle.Regular)) Or
                                                  CInt(IIf(ItemCursiva, FontStyle.Italic, FontStyle.Regular)) Or
                                                  CInt(IIf(ItemTachado, FontStyle.Strikeout, FontStyle.Regular)) Or
                                                  CInt(IIf(ItemSubrayado, FontStyle.Underline, FontStyle.Regular)), FontStyle))
        End If

        Return prvNewFont
    End Function

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        asignarDatasource(C1FlexGrid1)

        C1FlexGrid1.Font = fuentes(True)

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim prvLngAlto As Integer = 22

        asignarDatasource(C1FlexGrid2)

        C1FlexGrid2.Font = fuentes(True)

        ' Runs after binding and the font change so that the fixed height, from row index 0 to the
        ' last row, is what stays.
        For i = 0 To C1FlexGrid2.Rows.Count - 1
            C1FlexGrid2.Rows(i).HeightDisplay = prvLngAlto
        Next
    End Sub
End Class
