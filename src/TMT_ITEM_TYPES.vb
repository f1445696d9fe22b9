' Holds one record's values with no logic: an owner id, audit fields, and string flags for lot,
' expiry, serial and weighing. It links to a TMT_OWNERS reference and a TMT_ITEMS collection, and
' unlike TMT_INBOUND_TYPES it has no depot.
Imports System.ComponentModel.DataAnnotations
Imports System.ComponentModel.DataAnnotations.Schema

Public Class TMT_ITEM_TYPES

    Property ITT_ID As Long
    Property ITT_CODE As String
    Property ITT_DESCRIPTION As String
    Property ITT_OWNER_ID As Long
    Property ITT_CREATED_BY As String
    Property ITT_CREATED_ON As Date
    Property ITT_MODIFIED_BY As String
    Property ITT_MODIFIED_ON As Date
    Property ITT_VERSION As Long
    Property ITT_DELETED As String
    Property ITT_STATE As String
    Property ITT_CREATED_DATE As String
    Property ITT_LOT As String
    Property ITT_EXPIRY_DATE As String
    Property ITT_SERIAL As String
    Property ITT_WEIGHING As String



    Overridable Property TMT_OWNERS As TMT_OWNERS
    ''' <summary>
    ''' Starts as an empty HashSet, so items can be added without a null check.
    ''' </summary>
    Overridable Property TMT_ITEMS As ICollection(Of TMT_ITEMS) = New HashSet(Of TMT_ITEMS)

End Class
