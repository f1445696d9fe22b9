' Holds one record's values with no logic. These are owner and depot ids, audit fields, and string
' flags for state, lot, expiry, serial and created date. It also has TMT_OWNERS and TMT_DEPOTS
' references and a TIB_INBOUND_ORDERS collection.
Imports System.ComponentModel.DataAnnotations
Imports System.ComponentModel.DataAnnotations.Schema

Public Class TMT_INBOUND_TYPES

    Property IBT_ID As Long
    Property IBT_CODE As String
    Property IBT_DESCRIPTION As String
    Property IBT_OWNER_ID As Long
    Property IBT_DEPOT_ID As Long
    Property IBT_STATE As String
    Property IBT_CREATED_BY As String
    Property IBT_CREATED_ON As Date
    Property IBT_MODIFIED_BY As String
    Property IBT_MODIFIED_ON As Date
    Property IBT_VERSION As Long
    Property IBT_DELETED As String
    Property IBT_CREATED_DATE As String
    Property IBT_LOT As String
    Property IBT_EXPIRY_DATE As String
    Property IBT_SERIAL As String
    ''' <summary>
    ''' This is nullable, so a missing default stays Nothing instead of 0.
    ''' </summary>
    Property IBT_DEFAULT_QA_STATE_ID As Nullable(Of Long)

    Overridable Property TMT_OWNERS As TMT_OWNERS
    Overridable Property TMT_DEPOTS As TMT_DEPOTS
    ''' <summary>
    ''' Starts as an empty HashSet, so callers can add to it without a null check, and a repeated
    ''' Add of an equal order is ignored.
    ''' </summary>
    Overridable Property TIB_INBOUND_ORDERS As ICollection(Of TIB_INBOUND_ORDERS) = New HashSet(Of TIB_INBOUND_ORDERS)

End Class
