''' <summary>
''' The query screens define their grid columns alike: a sortable text-styled column of the given
''' type, header, visibility and width.
''' </summary>
Module GridColumns

    Public Sub AddColumn(Grid As CCLControls.CCLDatagridControl, Name As String, Header As String, DataType As Type, Optional Visible As Boolean = True, Optional Width As Integer = 100)
        Grid.AgregarColumnas(Name, Header, True, DataType, CCLControls.Controls.TipoCampoDataGridView.Texto, True, Visible, True, CCLControls.Controls.TipoOrden.Asc, True, Visible, Width, CCLControls.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLControls.Controls.CCLBoolean.Falso, "", False, False, Nothing)
    End Sub

End Module
