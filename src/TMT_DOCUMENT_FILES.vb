' Holds one file record's values as auto-implemented properties with no logic of its own. Long
' fields start at 0 and Date fields at Date.MinValue until set. DCF_OWNER_ID and DCF_DEPOT_ID are
' kept beside the TMT_OWNERS and TMT_DEPOTS object references.
Imports System.ComponentModel.DataAnnotations
Imports System.ComponentModel.DataAnnotations.Schema
Public Class TMT_DOCUMENT_FILES
    Property DCF_ID As Long
    Property DCF_OWNER_ID As Long
    Property DCF_DEPOT_ID As Long
    Property DCF_CODE As String
    Property DCF_NAME As String
    Property DCF_DESCRIPTION As String
    Property DCF_FORMAT_TYPE_ID As Long
    Property DCF_FILENAME As String

    ''' <summary>
    ''' The enabled and deleted flags are strings, not Boolean, so this class does not limit their
    ''' allowed values.
    ''' </summary>
    Property DCF_ENABLED As String
    Property DCF_CREATED_BY As String
    Property DCF_CREATED_ON As Date
    Property DCF_MODIFIED_BY As String
    Property DCF_MODIFIED_ON As Date
    Property DCF_VERSION As Long
    Property DCF_DELETED As String


    Overridable Property TMT_DEPOTS As TMT_DEPOTS
    Overridable Property TMT_OWNERS As TMT_OWNERS
End Class
