' Stand-in for the outside grid library CCLControls: the column option enums (CCLControls.Controls),
' the interface the grid screens implement (CCLIDatagridControl) and the error box (CCLUtilidades).
Namespace CCLControls.Controls

    Public Enum TipoCampoDataGridView
        Texto = 1
        Numero = 2
    End Enum

    Public Enum TipoOrden
        Asc = 1
        Desc = 2
        Ascendente = 3
        Final = 4
    End Enum

    Public Enum TipoDeLetra
        Normal = 1
    End Enum

    Public Enum CCLBoolean
        Falso = 2
    End Enum

End Namespace

Namespace CCLControls

    ''' <summary>
    ''' What a screen hosting a CCLDatagridControl provides: its columns, its data (Initialize True starts
    ''' again from the first page), its combo-box columns and its own menu items.
    ''' </summary>
    Public Interface CCLIDatagridControl
        Sub LoadBotonesPersonalizados()
        Sub LoadColumnas()
        Sub LoadDatos(Initialize As Boolean)
        Sub LoadDetalleColumnasTipoComboBox()
    End Interface

    Public Class CCLUtilidades

        ''' <summary>
        ''' Shows the message in an error box.
        ''' </summary>
        Public Shared Sub ShowError(Mensaje As String)
            MessageBox.Show(Mensaje, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        Public Shared Sub ShowError(ex As Exception)
            ShowError(ex.Message)
        End Sub

    End Class

End Namespace
