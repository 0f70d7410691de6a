''' <summary>
''' Each job clicks its button on a shown Form1, so that Form1_Load has built the table first.
''' </summary>
Public Class Form1Tests

    Private Shared Function abrir() As PruebaFlexGrid.Form1
        Dim prvForm As New PruebaFlexGrid.Form1
        prvForm.Show()
        Return prvForm
    End Function

    ''' <summary>
    ''' Rows.Count is one fixed header row plus the bound table's rows, so 5 means four data rows.
    ''' </summary>
    Private Shared Sub revisar(prvGrid As C1FlexGrid, prvSngTamano As Single, prvIntAlto As Integer)
        Assert.Equal(5, prvGrid.Rows.Count)
        Assert.Equal(4, prvGrid.Cols.Count)
        Assert.Equal("Tahoma", prvGrid.Font.Name)
        ' The 8.25! literal is a Single, matching Font.Size's type so the equality is exact.
        Assert.Equal(prvSngTamano, prvGrid.Font.Size)
        ' The header row is checked too; a row with no height set reports Rows.DefaultSize.
        For i = 0 To prvGrid.Rows.Count - 1
            Assert.Equal(prvIntAlto, prvGrid.Rows(i).HeightDisplay)
        Next
    End Sub

    <Fact>
    Sub FuenteNetDefault()
        Using prvForm = abrir()
            prvForm.BtnFuentes.PerformClick()
            revisar(prvForm.C1FlexGrid1, 8.25!, 19)
        End Using
    End Sub

    <Fact>
    Sub FuenteNetGrande()
        Using prvForm = abrir()
            prvForm.Button2.PerformClick()
            revisar(prvForm.C1FlexGrid1, 12, 19)
        End Using
    End Sub

    <Fact>
    Sub FuenteVb6Default()
        Using prvForm = abrir()
            prvForm.Button1.PerformClick()
            revisar(prvForm.C1FlexGrid2, 8.25!, 16)
        End Using
    End Sub

    <Fact>
    Sub FuenteVb6Grande()
        Using prvForm = abrir()
            prvForm.Button3.PerformClick()
            revisar(prvForm.C1FlexGrid2, 12, 22)
        End Using
    End Sub

    <Fact>
    Sub SegundoClicNoDuplicaFilas()
        Using prvForm = abrir()
            prvForm.Button3.PerformClick()
            ' Each DataSource assignment sets Rows.Count to an exact value, trimming or adding
            ' rows rather than appending, so a repeated click must still leave 5 rows at 22
            ' pixels.
            prvForm.Button3.PerformClick()
            revisar(prvForm.C1FlexGrid2, 12, 22)
        End Using
    End Sub
End Class
