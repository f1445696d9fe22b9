' Builds fixed lists of status code and localized description pairs for dropdowns. Each call opens
' the resource file, reads the descriptions by key and closes it again. Every list starts with an
' entry whose CODE is empty and whose text comes from "DdlFirstValueName", followed by the status
' codes for that screen. The four lists differ only in their codes and in which description keys
' they read.
Imports System.Resources

Public Class TmtStatesDao

#Region "Class Variables"
    Private Context As ContextInbound
#End Region

#Region "Constructor/Destructor"
    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub
#End Region

#Region "Cargar ListaTly Estados"
    ''' <summary>
    ''' Método constante para obtener los estados Tly
    ''' </summary>
    Public Function GetTlyStateTypes() As List(Of TLY_STATE_TYPES_VL)
        Try

            ' Assigning to the function name sets the return value, so the list built below is
            ' what the caller receives.
            GetTlyStateTypes = New List(Of TLY_STATE_TYPES_VL)

            ' The resource set is opened on each call and disposed by Using, so nothing is cached
            ' between calls. GetString returns Nothing for a key that is not in the file.
            Using reader As New ResXResourceSet(My.Resources.langFile)

                ' The empty-code entry always sits at index 0, ahead of the real states.
                Dim FirstTmpValue As New TLY_STATE_TYPES_VL With {.CODE = "", .DESCRIPTION = reader.GetString("DdlFirstValueName")}
                GetTlyStateTypes.Add(FirstTmpValue)

                ' This list uses the same description keys as GetTmtStateTypes but one-letter
                ' codes. For example, the text for "TmtStateTypesAcValue" maps to "A" here and to
                ' "AC" there.
                Dim AcTmpValue As New TLY_STATE_TYPES_VL With {.CODE = "A", .DESCRIPTION = reader.GetString("TmtStateTypesAcValue")}
                GetTlyStateTypes.Add(AcTmpValue)
                Dim InTmpValue As New TLY_STATE_TYPES_VL With {.CODE = "I", .DESCRIPTION = reader.GetString("TmtStateTypesInValue")}
                GetTlyStateTypes.Add(InTmpValue)

            End Using

        Catch ex As Exception
            ' A bare Throw rethrows with the original stack trace, so the catch block changes
            ' nothing for callers.
            Throw
        End Try
    End Function

#End Region

#Region "Cargar Lista Tmt Estados"
    ''' <summary>
    ''' Método constante para obtener los estados de movimiento de carga
    ''' </summary>
    Public Function GetTmtStateTypes() As List(Of TMT_STATE_TYPES_VL)
        Try

            GetTmtStateTypes = New List(Of TMT_STATE_TYPES_VL)

            Using reader As New ResXResourceSet(My.Resources.langFile)

                Dim FirstTmpValue As New TMT_STATE_TYPES_VL With {.CODE = "", .DESCRIPTION = reader.GetString("DdlFirstValueName")}
                GetTmtStateTypes.Add(FirstTmpValue)

                Dim AcTmpValue As New TMT_STATE_TYPES_VL With {.CODE = "AC", .DESCRIPTION = reader.GetString("TmtStateTypesAcValue")}
                GetTmtStateTypes.Add(AcTmpValue)
                Dim InTmpValue As New TMT_STATE_TYPES_VL With {.CODE = "IN", .DESCRIPTION = reader.GetString("TmtStateTypesInValue")}
                GetTmtStateTypes.Add(InTmpValue)

            End Using

        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region " Cargar Estados para Truckers"

    ''' <summary>
    ''' This method has no Try block, but exceptions reach the caller the same way as in the other
    ''' methods. The items are added in the order PE, TR, CE.
    ''' </summary>
    Public Function GetStatesTruckers() As List(Of TMT_STATE_TYPES_VL)
        GetStatesTruckers = New List(Of TMT_STATE_TYPES_VL)
        Using reader As New ResXResourceSet(My.Resources.langFile)
            Dim FirstTmpValue As New TMT_STATE_TYPES_VL With {.CODE = "", .DESCRIPTION = reader.GetString("DdlFirstValueName")}
            GetStatesTruckers.Add(FirstTmpValue)

            Dim PeTmpValue As New TMT_STATE_TYPES_VL With {.CODE = "PE", .DESCRIPTION = reader.GetString("TmtStateTypesPeValue")}
            GetStatesTruckers.Add(PeTmpValue)
            Dim TrTmpValue As New TMT_STATE_TYPES_VL With {.CODE = "TR", .DESCRIPTION = reader.GetString("TmtStateTypesTrValue")}
            GetStatesTruckers.Add(TrTmpValue)
            Dim CeTmpValue As New TMT_STATE_TYPES_VL With {.CODE = "CE", .DESCRIPTION = reader.GetString("TmtStateTypesCeValue")}
            GetStatesTruckers.Add(CeTmpValue)
        End Using
    End Function

#End Region

#Region "Cargar Estados para PackingSLip"

    Public Function GetStatesPackingSlip() As List(Of TMT_STATE_TYPES_VL)
        Try
            GetStatesPackingSlip = New List(Of TMT_STATE_TYPES_VL)

            Using reader As New ResXResourceSet(My.Resources.langFile)

                Dim FirstTmpValue As New TMT_STATE_TYPES_VL With {.CODE = "", .DESCRIPTION = reader.GetString("DdlFirstValueName")}
                GetStatesPackingSlip.Add(FirstTmpValue)

                ' "PE" and its description key are shared with GetStatesTruckers. After it, this
                ' list adds only "CO".
                Dim PeTmpValue As New TMT_STATE_TYPES_VL With {.CODE = "PE", .DESCRIPTION = reader.GetString("TmtStateTypesPeValue")}
                GetStatesPackingSlip.Add(PeTmpValue)
                Dim CoTmpValue As New TMT_STATE_TYPES_VL With {.CODE = "CO", .DESCRIPTION = reader.GetString("TmtStateTypesCoValue")}
                GetStatesPackingSlip.Add(CoTmpValue)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region
End Class
