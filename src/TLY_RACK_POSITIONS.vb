' Holds one rack position record: its column, height and depth within a lane, optional physical
' sizes, owner and item assignments, area links, counts and audit fields. Nullable Long and
' Decimal properties can be Nothing when a value is absent, while the plain Long and Short ones
' default to zero when unset. Three navigation properties give access to the owner, location state
' and item objects.
Imports System.Xml.Serialization

Public Class TLY_RACK_POSITIONS
    Public Property RCP_ID As Long
    Public Property RCP_LANE_ID As Long
    ''' <summary>
    ''' Column, height and depth are Short, so each must fit in -32768 to 32767.
    ''' </summary>
    Public Property RCP_COLUMN As Short
    Public Property RCP_HEIGHT As Short
    Public Property RCP_DEPTH As Short
    Public Property RCP_TYPE As String
    Public Property RCP_RACK_TYPE_ID As Long
    Public Property RCP_MULTIREFERENCE As String
    Public Property RCP_OWNER_ID As Long?
    Public Property RCP_ITEM_ID As Long?
    Public Property RCP_WIDTH_SIZE As Decimal?
    Public Property RCP_HEIGHT_SIZE As Decimal?
    Public Property RCP_DEPTH_SIZE As Decimal?
    Public Property RCP_STATE As String
    Public Property RCP_INPUT_AREA_ID As Long?
    Public Property RCP_SUPPLY_AREA_ID As Long?
    Public Property RCP_PICKING_AREA_ID As Long?
    Public Property RCP_CREATED_BY As String
    ''' <summary>
    ''' Date is not nullable here, so an unset created or modified stamp reads as Date.MinValue.
    ''' </summary>
    Public Property RCP_CREATED_ON As Date
    Public Property RCP_MODIFIED_BY As String
    Public Property RCP_MODIFIED_ON As Date
    Public Property RCP_VERSION As Long
    Public Property RCP_DELETED As String
    Public Property RCP_UOM_ID As Long?
    Public Property RCP_ALLOWED_LPNS As Long?
    Public Property RCP_PIA As String
    Public Property RCP_CODE As String
    Public Property RCP_HEIGHT_CODE As String
    Public Property RCP_POSITION_CODE As String
    Public Property RCP_DEPOT_ID As Long
    Public Property RCP_PUTAWAY_TASKS As Long?
    Public Property RCP_LPNS As Long?
    Public Property RCP_INVENTORY_AREA_ID As Long?
    Public Property RCP_DRIVEIN_ITEM_ID As Long?
    Public Property RCP_COLUMN_GROUP As Long?

    Public Overridable Property TMT_OWNERS As TMT_OWNERS


    Public Overridable Property TLY_LOCATION_STATES As TLY_LOCATION_STATES


    Public Overridable Property TMT_ITEMS As TMT_ITEMS

End Class
