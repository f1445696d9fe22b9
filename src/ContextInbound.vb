' Exposes an Entity Framework 6 database-first context for the inbound part of the application: a
' fixed set of entity sets that LINQ queries can target, plus wrappers that run stored procedures
' through the model's function imports. Every wrapper works the same way. It turns each .NET input
' into a named ObjectParameter, using a typed null when the input is Nothing, then hands the
' caller's own output ObjectParameters straight to ObjectContext.ExecuteFunction. Results come
' back only by the caller reading those output parameters after the call returns. The integer each
' wrapper returns is just the provider's rows-affected count, and a DbContext instance must not be
' shared across threads.
Imports System.Data.Entity
Imports Data = System.Data.Entity.Core

''' <summary>
''' Because of the Imports alias above, "Data.Objects" in this class means
''' System.Data.Entity.Core.Objects, the EF6 namespace of ObjectParameter. "Infrastructure" comes
''' from the System.Data.Entity import. Nothing here holds state of its own: all change tracking and
''' connection handling belongs to the DbContext base.
''' </summary>
Public Class ContextInbound
    Inherits DbContext
    ''' <summary>
    ''' The context is built only from a named connection string, and there is no constructor that
    ''' takes a connection or a model.
    ''' </summary>
    Public Sub New()
        ' With the "name=" form, EF6 looks the string up in the application configuration by that
        ' name and throws if it is missing. The entry must be an entity connection string that
        ' points at the model metadata, because the next method forbids building a model from
        ' code.
        MyBase.New("name=ContextInbound")
    End Sub
    ''' <summary>
    ''' Overriding this hook stops EF from inferring a Code First model from the DbSet properties
    ''' below. Mappings, keys and function imports must come from the metadata named in the
    ''' connection string.
    ''' </summary>
    Protected Overrides Sub OnModelCreating(modelBuilder As System.Data.Entity.DbModelBuilder)
        ' EF only reaches this when it would have to build the model by convention, usually
        ' because the connection string is a plain provider string without metadata. That
        ' configuration error shows up on first use of the context, not at construction.
        Throw New Infrastructure.UnintentionalCodeFirstException()
    End Sub

    ''' <summary>
    ''' EF6 fills every public DbSet property with a public setter when the context is constructed,
    ''' so none of these needs initialising. Each property name must match an entity set in the
    ''' model metadata, and any entity type added here must also be added to that metadata, or the
    ''' first query fails.
    ''' </summary>
    Public Property TLY_PLATFORMS_AREAS As DbSet(Of TLY_PLATFORMS_AREAS)
    Public Property TMT_INBOUND_TYPES As DbSet(Of TMT_INBOUND_TYPES)
    Public Property TMT_ITEM_TYPES As DbSet(Of TMT_ITEM_TYPES)
    Public Property TMT_PROVIDERS As DbSet(Of TMT_PROVIDERS)
    Public Property TMT_OWNERS As DbSet(Of TMT_OWNERS)
    Public Property TMT_CITIES As DbSet(Of TMT_CITIES)
    Public Property TMT_TASK_TYPES As DbSet(Of TMT_TASK_TYPES)
    Public Property TLY_PLATFORMS As DbSet(Of TLY_PLATFORMS)
    Public Property TMT_TRAFFIC_CONTROL As DbSet(Of TMT_TRAFFIC_CONTROL)
    Public Property TSC_USERS As DbSet(Of TSC_USERS)
    Public Property TSC_DEPOT_MEMBERS As DbSet(Of TSC_DEPOT_MEMBERS)
    Public Property TSC_OWNER_MEMBERS As DbSet(Of TSC_OWNER_MEMBERS)
    Public Property TMT_TASKS As DbSet(Of TMT_TASKS)
    ''' <summary>
    ''' Several entity types exist in numbered variants (VO1, VO2, VO3), and each is a separate type
    ''' with its own set. Pick the one whose properties the query needs; nothing in this class
    ''' relates one variant to another.
    ''' </summary>
    Public Property VMT_PROVIDERS_VO1 As DbSet(Of VMT_PROVIDERS_VO1)
    Public Property TMT_CARRIERS As DbSet(Of TMT_CARRIERS)
    Public Property TMT_TRUCKERS As DbSet(Of TMT_TRUCKERS)
    Public Property TIN_UOMS As DbSet(Of TIN_UOMS)
    Public Property TLY_LOCATION_TYPES As DbSet(Of TLY_LOCATION_TYPES)
    Public Property TIN_PUTAWAY_TASKS As DbSet(Of TIN_PUTAWAY_TASKS)
    Public Property TLY_RACK_POSITIONS As DbSet(Of TLY_RACK_POSITIONS)
    Public Property TLY_LOCATION_STATES As DbSet(Of TLY_LOCATION_STATES)
    Public Property VRP_CONNECTED_USERS_VO2 As DbSet(Of VRP_CONNECTED_USERS_VO2)
    Public Property VRP_TMCONNECTED_USERS_VO3 As DbSet(Of VRP_TMCONNECTED_USERS_VO3)
    Public Property TMT_DEPOTS As DbSet(Of TMT_DEPOTS)
    Public Property VSC_USERS_TASKS_VO1 As DbSet(Of VSC_USERS_TASKS_VO1)
    Public Property VMT_TRAFFIC_CONTROL_VO1 As DbSet(Of VMT_TRAFFIC_CONTROL_VO1)
    Public Property TMT_ITEMS As DbSet(Of TMT_ITEMS)
    Public Property TMT_PRINTER_USERS As DbSet(Of TMT_PRINTER_USERS)
    Public Property TMT_PRINTERS As DbSet(Of TMT_PRINTERS)
    Public Property VRP_TMCONNECTED_USERS_VO2 As DbSet(Of VRP_TMCONNECTED_USERS_VO2)
    Public Property VIB_INBOUND_ORDERS_PREVIEW_VO1 As DbSet(Of VIB_INBOUND_ORDERS_PREVIEW_VO1)
    Public Property VLY_LOCATIONS_VO1 As DbSet(Of VLY_LOCATIONS_VO1)
    Public Property TSC_GROUP_MEMBERS As DbSet(Of TSC_GROUP_MEMBERS)
    Public Property TSC_GROUP_RESOURCES As DbSet(Of TSC_GROUP_RESOURCES)
    Public Property TSC_RESOURCES As DbSet(Of TSC_RESOURCES)
    Public Property VLY_RACK_POSITIONS_VO1 As DbSet(Of VLY_RACK_POSITIONS_VO1)
    Public Property TIB_INBOUND_ORDERLINES As DbSet(Of TIB_INBOUND_ORDERLINES)
    Public Property VIB_INBOUND_ORDERLINES_VO1 As DbSet(Of VIB_INBOUND_ORDERLINES_VO1)
    Public Property VIN_PUTAWAY_TASKS_VO1 As DbSet(Of VIN_PUTAWAY_TASKS_VO1)
    Public Property VMT_LOADER_LOG_VO1 As DbSet(Of VMT_LOADER_LOG_VO1)
    Public Property TMT_OWNER_DEPOTS As DbSet(Of TMT_OWNER_DEPOTS)
    Public Property TMT_DOCUMENT_FILES As DbSet(Of TMT_DOCUMENT_FILES)
    Public Property VIN_PACKING_SLIPLINES_VO1 As DbSet(Of VIN_PACKING_SLIPLINES_VO1)
    Public Property VIB_INBOUNDWORK_TASKS_VO1 As DbSet(Of VIB_INBOUNDWORK_TASKS_VO1)
    Public Property VIN_PUTAWAY_TASKS_VO2 As DbSet(Of VIN_PUTAWAY_TASKS_VO2)
    Public Property TMT_COUNTRIES As DbSet(Of TMT_COUNTRIES)
    Public Property TMT_DEPARTMENTS As DbSet(Of TMT_DEPARTMENTS)
    Public Property TMT_PLANTS As DbSet(Of TMT_PLANTS)
    Public Property TIB_INBOUND_TASKS As DbSet(Of TIB_INBOUND_TASKS)
    Public Property TIN_PACKING_SLIPLINES As DbSet(Of TIN_PACKING_SLIPLINES)
    Public Property VIB_INBOUND_TASKS_VO1 As DbSet(Of VIB_INBOUND_TASKS_VO1)
    Public Property TIB_INBOUND_ORDERS As DbSet(Of TIB_INBOUND_ORDERS)
    Public Property VIB_INBOUND_ORDERS_VO1 As DbSet(Of VIB_INBOUND_ORDERS_VO1)
    Public Property TIN_PACKING_SLIP As DbSet(Of TIN_PACKING_SLIP)
    Public Property VMT_ITEMS_VO1 As DbSet(Of VMT_ITEMS_VO1)
    Public Property VIN_INBOUND_PACKINGSLIP_VO3 As DbSet(Of VIN_INBOUND_PACKINGSLIP_VO3)
    Public Property VIB_INBOUND_ORDERLINES_VO2 As DbSet(Of VIB_INBOUND_ORDERLINES_VO2)
    Public Property VIN_INBOUND_PSL_LINES_VO1 As DbSet(Of VIN_INBOUND_PSL_LINES_VO1)
    Public Property VIN_INBOUND_PACKINGSLIP_VO1 As DbSet(Of VIN_INBOUND_PACKINGSLIP_VO1)

    ''' <summary>
    ''' Runs the function import for the priority-change check on a single task. Unlike the non-VLD
    ''' variant below, it sends no user name. Only P_MSG comes back, and this wrapper does nothing
    ''' to stop the caller from going ahead whatever that message says.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKSPRIORITY_CHANGE_VLD(p_TASK_ID As Nullable(Of Decimal), p_VALUE As Nullable(Of Decimal), p_MSG As Data.Objects.ObjectParameter) As Integer
        ' This is the input pattern used for every nullable argument in the class. For example,
        ' p_TASK_ID = 42 becomes a parameter named P_TASK_ID holding the boxed Decimal 42, while
        ' Nothing becomes a parameter of declared type Decimal with a null Value, so the provider
        ' still knows the parameter type when it sends a database null.
        Dim p_TASK_IDParameter As Data.Objects.ObjectParameter = If(p_TASK_ID.HasValue, New Data.Objects.ObjectParameter("P_TASK_ID", p_TASK_ID), New Data.Objects.ObjectParameter("P_TASK_ID", GetType(Decimal)))

        Dim p_VALUEParameter As Data.Objects.ObjectParameter = If(p_VALUE.HasValue, New Data.Objects.ObjectParameter("P_VALUE", p_VALUE), New Data.Objects.ObjectParameter("P_VALUE", GetType(Decimal)))

        ' DbContext implements IObjectContextAdapter explicitly, so the cast is needed to reach
        ' the underlying ObjectContext. ExecuteFunction finds the function import by this exact
        ' string and matches parameters by name, so a misspelt name fails only at run time. p_MSG
        ' is the caller's own object and is read after the call.
        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TASKSPRIORITY_CHANGE_VLD", p_TASK_IDParameter, p_VALUEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Applies a priority change to one task, with p_VALUE as the new value and p_UNAME passed
    ''' through as the acting user. The argument list matches the VLD variant except for P_UNAME, so
    ''' a caller can run the check first and then this call with the same values.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKSPRIORITY_CHANGE(p_TASK_ID As Nullable(Of Decimal), p_VALUE As Nullable(Of Decimal), p_UNAME As String, p_MSG As Data.Objects.ObjectParameter) As Integer
        Dim p_TASK_IDParameter As Data.Objects.ObjectParameter = If(p_TASK_ID.HasValue, New Data.Objects.ObjectParameter("P_TASK_ID", p_TASK_ID), New Data.Objects.ObjectParameter("P_TASK_ID", GetType(Decimal)))

        Dim p_VALUEParameter As Data.Objects.ObjectParameter = If(p_VALUE.HasValue, New Data.Objects.ObjectParameter("P_VALUE", p_VALUE), New Data.Objects.ObjectParameter("P_VALUE", GetType(Decimal)))

        ' String inputs follow the same rule as nullable numbers: Nothing becomes a typed String
        ' parameter with a null value. Any non-Nothing string, even a blank one, is sent exactly
        ' as given, with no trimming.
        Dim p_UNAMEParameter As Data.Objects.ObjectParameter = If(p_UNAME IsNot Nothing, New Data.Objects.ObjectParameter("P_UNAME", p_UNAME), New Data.Objects.ObjectParameter("P_UNAME", GetType(String)))

        ' The integer returned is whatever rows-affected count the provider reports for the call.
        ' It is not a status code, so success or failure has to be judged from p_MSG or from an
        ' exception.
        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TASKSPRIORITY_CHANGE", p_TASK_IDParameter, p_VALUEParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Runs the enable check for one task id and reports only through p_MSG. It takes no user name,
    ''' which separates it from PK_MAINTENANCE_SP_TASKS_ENABLE.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKS_ENABLE_VLD(p_TASK_ID As Nullable(Of Decimal), p_MSG As Data.Objects.ObjectParameter) As Integer
        Dim p_TASK_IDParameter As Data.Objects.ObjectParameter = If(p_TASK_ID.HasValue, New Data.Objects.ObjectParameter("P_TASK_ID", p_TASK_ID), New Data.Objects.ObjectParameter("P_TASK_ID", GetType(Decimal)))

        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TASKS_ENABLE_VLD", p_TASK_IDParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Enables one task, sending p_UNAME as P_UNAME. Nothing in this class calls the VLD check
    ''' first; that order is up to the caller.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKS_ENABLE(p_TASK_ID As Nullable(Of Decimal), p_UNAME As String, p_MSG As Data.Objects.ObjectParameter) As Integer
        Dim p_TASK_IDParameter As Data.Objects.ObjectParameter = If(p_TASK_ID.HasValue, New Data.Objects.ObjectParameter("P_TASK_ID", p_TASK_ID), New Data.Objects.ObjectParameter("P_TASK_ID", GetType(Decimal)))

        Dim p_UNAMEParameter As Data.Objects.ObjectParameter = If(p_UNAME IsNot Nothing, New Data.Objects.ObjectParameter("P_UNAME", p_UNAME), New Data.Objects.ObjectParameter("P_UNAME", GetType(String)))

        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TASKS_ENABLE", p_TASK_IDParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Runs the completion check for one task, passing only the task id and the caller's message
    ''' output.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKS_COMPLETE_VLD(p_TASK_ID As Nullable(Of Decimal), p_MSG As Data.Objects.ObjectParameter) As Integer
        Dim p_TASK_IDParameter As Data.Objects.ObjectParameter = If(p_TASK_ID.HasValue, New Data.Objects.ObjectParameter("P_TASK_ID", p_TASK_ID), New Data.Objects.ObjectParameter("P_TASK_ID", GetType(Decimal)))

        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TASKS_COMPLETE_VLD", p_TASK_IDParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Completes one task on behalf of p_UNAME. If p_TASK_ID is Nothing, the procedure still runs
    ''' with a null P_TASK_ID instead of failing here, so the caller has to reject missing ids
    ''' itself.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKS_COMPLETE(p_TASK_ID As Nullable(Of Decimal), p_UNAME As String, p_MSG As Data.Objects.ObjectParameter) As Integer
        Dim p_TASK_IDParameter As Data.Objects.ObjectParameter = If(p_TASK_ID.HasValue, New Data.Objects.ObjectParameter("P_TASK_ID", p_TASK_ID), New Data.Objects.ObjectParameter("P_TASK_ID", GetType(Decimal)))

        Dim p_UNAMEParameter As Data.Objects.ObjectParameter = If(p_UNAME IsNot Nothing, New Data.Objects.ObjectParameter("P_UNAME", p_UNAME), New Data.Objects.ObjectParameter("P_UNAME", GetType(String)))

        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TASKS_COMPLETE", p_TASK_IDParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Runs the cancel check for a single task, with the same shape as the other single-task VLD
    ''' wrappers.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKS_CANCEL_VLD(p_TASK_ID As Nullable(Of Decimal), p_MSG As Data.Objects.ObjectParameter) As Integer
        Dim p_TASK_IDParameter As Data.Objects.ObjectParameter = If(p_TASK_ID.HasValue, New Data.Objects.ObjectParameter("P_TASK_ID", p_TASK_ID), New Data.Objects.ObjectParameter("P_TASK_ID", GetType(Decimal)))

        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TASKS_CANCEL_VLD", p_TASK_IDParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Cancels one task. For a set of tasks passed as a single string, see
    ''' PK_MAINTENANCE_SP_TASKS_CANCEL_ALL below.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKS_CANCEL(p_TASK_ID As Nullable(Of Decimal), p_UNAME As String, p_MSG As Data.Objects.ObjectParameter) As Integer
        Dim p_TASK_IDParameter As Data.Objects.ObjectParameter = If(p_TASK_ID.HasValue, New Data.Objects.ObjectParameter("P_TASK_ID", p_TASK_ID), New Data.Objects.ObjectParameter("P_TASK_ID", GetType(Decimal)))

        Dim p_UNAMEParameter As Data.Objects.ObjectParameter = If(p_UNAME IsNot Nothing, New Data.Objects.ObjectParameter("P_UNAME", p_UNAME), New Data.Objects.ObjectParameter("P_UNAME", GetType(String)))

        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TASKS_CANCEL", p_TASK_IDParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Sends one reassignment request built from eight arguments. Owner id and task id are strings
    ''' here, although other wrappers take owner ids and task ids as numbers, so the caller must
    ''' format them to suit this procedure.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_USER_TASK_CHANGE(p_OWNER_ID As String, p_DEPOT_ID As Nullable(Of Decimal), p_TASK_ID As String, p_TASK_TYPES As String, p_ENABLE_TASKS As String, p_USER_ID As Nullable(Of Decimal), p_UNAME As String, p_MSG As Data.Objects.ObjectParameter) As Integer
        ' p_OWNER_ID is a String in this method, so the typed null is declared as String rather
        ' than Decimal. Changing the .NET type would change the parameter type the provider sees.
        Dim p_OWNER_IDParameter As Data.Objects.ObjectParameter = If(p_OWNER_ID IsNot Nothing, New Data.Objects.ObjectParameter("P_OWNER_ID", p_OWNER_ID), New Data.Objects.ObjectParameter("P_OWNER_ID", GetType(String)))

        Dim p_DEPOT_IDParameter As Data.Objects.ObjectParameter = If(p_DEPOT_ID.HasValue, New Data.Objects.ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New Data.Objects.ObjectParameter("P_DEPOT_ID", GetType(Decimal)))

        ' P_TASK_ID is declared as a String here, unlike the Decimal task ids of the single-task
        ' wrappers above. Its contents go through exactly as supplied.
        Dim p_TASK_IDParameter As Data.Objects.ObjectParameter = If(p_TASK_ID IsNot Nothing, New Data.Objects.ObjectParameter("P_TASK_ID", p_TASK_ID), New Data.Objects.ObjectParameter("P_TASK_ID", GetType(String)))

        Dim p_TASK_TYPESParameter As Data.Objects.ObjectParameter = If(p_TASK_TYPES IsNot Nothing, New Data.Objects.ObjectParameter("P_TASK_TYPES", p_TASK_TYPES), New Data.Objects.ObjectParameter("P_TASK_TYPES", GetType(String)))

        Dim p_ENABLE_TASKSParameter As Data.Objects.ObjectParameter = If(p_ENABLE_TASKS IsNot Nothing, New Data.Objects.ObjectParameter("P_ENABLE_TASKS", p_ENABLE_TASKS), New Data.Objects.ObjectParameter("P_ENABLE_TASKS", GetType(String)))

        Dim p_USER_IDParameter As Data.Objects.ObjectParameter = If(p_USER_ID.HasValue, New Data.Objects.ObjectParameter("P_USER_ID", p_USER_ID), New Data.Objects.ObjectParameter("P_USER_ID", GetType(Decimal)))

        Dim p_UNAMEParameter As Data.Objects.ObjectParameter = If(p_UNAME IsNot Nothing, New Data.Objects.ObjectParameter("P_UNAME", p_UNAME), New Data.Objects.ObjectParameter("P_UNAME", GetType(String)))

        ' The argument order follows the method signature, with the caller's p_MSG last.
        ' Parameters are matched by name, so the order of this list does not decide the binding.
        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_USER_TASK_CHANGE", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_TASK_IDParameter, p_TASK_TYPESParameter, p_ENABLE_TASKSParameter, p_USER_IDParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Processes a set of orders given as one string in p_ORDERS, scoped by owner and depot. It
    ''' returns two counters, p_PROCESSED and p_SKIPPED, and a message, all as caller-supplied
    ''' output parameters.
    ''' </summary>
    Public Overridable Function PK_INBOUND_SP_UNFILLED_ORDERS(p_OWNER_ID As String, p_DEPOT_ID As Nullable(Of Decimal), p_ORDERS As String, p_UNAME As String, p_PROCESSED As Data.Objects.ObjectParameter, p_SKIPPED As Data.Objects.ObjectParameter, p_MSG As Data.Objects.ObjectParameter) As Integer
        Dim p_OWNER_IDParameter As Data.Objects.ObjectParameter = If(p_OWNER_ID IsNot Nothing, New Data.Objects.ObjectParameter("P_OWNER_ID", p_OWNER_ID), New Data.Objects.ObjectParameter("P_OWNER_ID", GetType(String)))

        Dim p_DEPOT_IDParameter As Data.Objects.ObjectParameter = If(p_DEPOT_ID.HasValue, New Data.Objects.ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New Data.Objects.ObjectParameter("P_DEPOT_ID", GetType(Decimal)))

        ' p_ORDERS is passed through as a single string. How it is split or parsed is decided
        ' entirely by the stored procedure, not here.
        Dim p_ORDERSParameter As Data.Objects.ObjectParameter = If(p_ORDERS IsNot Nothing, New Data.Objects.ObjectParameter("P_ORDERS", p_ORDERS), New Data.Objects.ObjectParameter("P_ORDERS", GetType(String)))

        Dim p_UNAMEParameter As Data.Objects.ObjectParameter = If(p_UNAME IsNot Nothing, New Data.Objects.ObjectParameter("P_UNAME", p_UNAME), New Data.Objects.ObjectParameter("P_UNAME", GetType(String)))

        ' The three outputs are handed over unchanged. They must be created with the names and
        ' types the function import declares, and their values can be read only after this call
        ' returns.
        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INBOUND_SP_UNFILLED_ORDERS", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_ORDERSParameter, p_UNAMEParameter, p_PROCESSED, p_SKIPPED, p_MSG)
    End Function

    ''' <summary>
    ''' Has the same signature and parameter handling as PK_INBOUND_SP_UNFILLED_ORDERS but calls a
    ''' different function import, so the two can be swapped only if their procedures agree on
    ''' inputs and outputs.
    ''' </summary>
    Public Overridable Function PK_INBOUND_SP_ENABLED_ORDERS(p_OWNER_ID As String, p_DEPOT_ID As Nullable(Of Decimal), p_ORDERS As String, p_UNAME As String, p_PROCESSED As Data.Objects.ObjectParameter, p_SKIPPED As Data.Objects.ObjectParameter, p_MSG As Data.Objects.ObjectParameter) As Integer
        Dim p_OWNER_IDParameter As Data.Objects.ObjectParameter = If(p_OWNER_ID IsNot Nothing, New Data.Objects.ObjectParameter("P_OWNER_ID", p_OWNER_ID), New Data.Objects.ObjectParameter("P_OWNER_ID", GetType(String)))

        Dim p_DEPOT_IDParameter As Data.Objects.ObjectParameter = If(p_DEPOT_ID.HasValue, New Data.Objects.ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New Data.Objects.ObjectParameter("P_DEPOT_ID", GetType(Decimal)))

        Dim p_ORDERSParameter As Data.Objects.ObjectParameter = If(p_ORDERS IsNot Nothing, New Data.Objects.ObjectParameter("P_ORDERS", p_ORDERS), New Data.Objects.ObjectParameter("P_ORDERS", GetType(String)))

        Dim p_UNAMEParameter As Data.Objects.ObjectParameter = If(p_UNAME IsNot Nothing, New Data.Objects.ObjectParameter("P_UNAME", p_UNAME), New Data.Objects.ObjectParameter("P_UNAME", GetType(String)))

        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INBOUND_SP_ENABLED_ORDERS", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_ORDERSParameter, p_UNAMEParameter, p_PROCESSED, p_SKIPPED, p_MSG)
    End Function

    ''' <summary>
    ''' Confirms one packing slip. p_CLOSE_INBOUND_ORDER is a string flag passed through verbatim,
    ''' so its accepted values come from the procedure.
    ''' </summary>
    Public Overridable Function PK_INBOUND_SP_PSL_CONFIRM(p_PACKING_SLIP_ID As Nullable(Of Decimal), p_CLOSE_INBOUND_ORDER As String, p_UNAME As String, p_MSG As Data.Objects.ObjectParameter) As Integer
        Dim p_PACKING_SLIP_IDParameter As Data.Objects.ObjectParameter = If(p_PACKING_SLIP_ID.HasValue, New Data.Objects.ObjectParameter("P_PACKING_SLIP_ID", p_PACKING_SLIP_ID), New Data.Objects.ObjectParameter("P_PACKING_SLIP_ID", GetType(Decimal)))

        ' A Nothing flag arrives as a database null, not as any default chosen here.
        Dim p_CLOSE_INBOUND_ORDERParameter As Data.Objects.ObjectParameter = If(p_CLOSE_INBOUND_ORDER IsNot Nothing, New Data.Objects.ObjectParameter("P_CLOSE_INBOUND_ORDER", p_CLOSE_INBOUND_ORDER), New Data.Objects.ObjectParameter("P_CLOSE_INBOUND_ORDER", GetType(String)))

        Dim p_UNAMEParameter As Data.Objects.ObjectParameter = If(p_UNAME IsNot Nothing, New Data.Objects.ObjectParameter("P_UNAME", p_UNAME), New Data.Objects.ObjectParameter("P_UNAME", GetType(String)))

        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INBOUND_SP_PSL_CONFIRM", p_PACKING_SLIP_IDParameter, p_CLOSE_INBOUND_ORDERParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Takes the same four arguments as PK_INBOUND_SP_PSL_CONFIRM, so one set of values can drive
    ''' the validation call and then the confirmation call.
    ''' </summary>
    Public Overridable Function PK_INBOUND_SP_VALIDATE_PSL_CONFIRM(p_PACKING_SLIP_ID As Nullable(Of Decimal), p_CLOSE_INBOUND_ORDER As String, p_UNAME As String, p_MSG As Data.Objects.ObjectParameter) As Integer
        Dim p_PACKING_SLIP_IDParameter As Data.Objects.ObjectParameter = If(p_PACKING_SLIP_ID.HasValue, New Data.Objects.ObjectParameter("P_PACKING_SLIP_ID", p_PACKING_SLIP_ID), New Data.Objects.ObjectParameter("P_PACKING_SLIP_ID", GetType(Decimal)))

        Dim p_CLOSE_INBOUND_ORDERParameter As Data.Objects.ObjectParameter = If(p_CLOSE_INBOUND_ORDER IsNot Nothing, New Data.Objects.ObjectParameter("P_CLOSE_INBOUND_ORDER", p_CLOSE_INBOUND_ORDER), New Data.Objects.ObjectParameter("P_CLOSE_INBOUND_ORDER", GetType(String)))

        Dim p_UNAMEParameter As Data.Objects.ObjectParameter = If(p_UNAME IsNot Nothing, New Data.Objects.ObjectParameter("P_UNAME", p_UNAME), New Data.Objects.ObjectParameter("P_UNAME", GetType(String)))

        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INBOUND_SP_VALIDATE_PSL_CONFIRM", p_PACKING_SLIP_IDParameter, p_CLOSE_INBOUND_ORDERParameter, p_UNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Starts the automatic inbound procedure for p_TPS_ID within an owner and depot. All three ids
    ''' are Decimal here, unlike the Integer ids used by PK_INBOUND_SP_CLOSE_INBOUND2.
    ''' </summary>
    Public Overridable Function PK_INBOUND_SP_INBOUND_AUTOMATIC(p_TPS_ID As Nullable(Of Decimal), p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_USERNAME As String, p_MSG As Data.Objects.ObjectParameter) As Integer
        Dim p_TPS_IDParameter As Data.Objects.ObjectParameter = If(p_TPS_ID.HasValue, New Data.Objects.ObjectParameter("P_TPS_ID", p_TPS_ID), New Data.Objects.ObjectParameter("P_TPS_ID", GetType(Decimal)))

        ' The owner id is numeric in this method, while the order and task-change wrappers above
        ' send it as a String.
        Dim p_OWNER_IDParameter As Data.Objects.ObjectParameter = If(p_OWNER_ID.HasValue, New Data.Objects.ObjectParameter("P_OWNER_ID", p_OWNER_ID), New Data.Objects.ObjectParameter("P_OWNER_ID", GetType(Decimal)))

        Dim p_DEPOT_IDParameter As Data.Objects.ObjectParameter = If(p_DEPOT_ID.HasValue, New Data.Objects.ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New Data.Objects.ObjectParameter("P_DEPOT_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As Data.Objects.ObjectParameter = If(p_USERNAME IsNot Nothing, New Data.Objects.ObjectParameter("P_USERNAME", p_USERNAME), New Data.Objects.ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INBOUND_SP_INBOUND_AUTOMATIC", p_TPS_IDParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Has the same inputs as PK_INBOUND_SP_INBOUND_AUTOMATIC plus a second output, p_PROCESS_ID,
    ''' which follows p_MSG. P_PROCESS_ID is an input in PK_INBOUND_SP_INBOUNDORDERS_IMPORT_WIZARD.
    ''' </summary>
    Public Overridable Function PK_INBOUND_SP_INBOUND_AUTOMATIC_SIM(p_TPS_ID As Nullable(Of Decimal), p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_USERNAME As String, p_MSG As Data.Objects.ObjectParameter, p_PROCESS_ID As Data.Objects.ObjectParameter) As Integer
        Dim p_TPS_IDParameter As Data.Objects.ObjectParameter = If(p_TPS_ID.HasValue, New Data.Objects.ObjectParameter("P_TPS_ID", p_TPS_ID), New Data.Objects.ObjectParameter("P_TPS_ID", GetType(Decimal)))

        Dim p_OWNER_IDParameter As Data.Objects.ObjectParameter = If(p_OWNER_ID.HasValue, New Data.Objects.ObjectParameter("P_OWNER_ID", p_OWNER_ID), New Data.Objects.ObjectParameter("P_OWNER_ID", GetType(Decimal)))

        Dim p_DEPOT_IDParameter As Data.Objects.ObjectParameter = If(p_DEPOT_ID.HasValue, New Data.Objects.ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New Data.Objects.ObjectParameter("P_DEPOT_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As Data.Objects.ObjectParameter = If(p_USERNAME IsNot Nothing, New Data.Objects.ObjectParameter("P_USERNAME", p_USERNAME), New Data.Objects.ObjectParameter("P_USERNAME", GetType(String)))

        ' Both outputs are filled only once the call completes. If ExecuteFunction throws, their
        ' values should not be relied on.
        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INBOUND_SP_INBOUND_AUTOMATIC_SIM", p_TPS_IDParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_USERNAMEParameter, p_MSG, p_PROCESS_ID)
    End Function

    ''' <summary>
    ''' Deletes one packing slip, scoped by owner and depot ids, and names the acting user as P_USER
    ''' rather than P_UNAME or P_USERNAME. The parameter name matters because binding is by name.
    ''' </summary>
    Public Overridable Function PK_INBOUND_SP_DELETE_PACKING_SLIP(p_PACKING_SLIP_ID As Nullable(Of Decimal), p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_USER As String, p_MSG As Data.Objects.ObjectParameter) As Integer
        Dim p_PACKING_SLIP_IDParameter As Data.Objects.ObjectParameter = If(p_PACKING_SLIP_ID.HasValue, New Data.Objects.ObjectParameter("P_PACKING_SLIP_ID", p_PACKING_SLIP_ID), New Data.Objects.ObjectParameter("P_PACKING_SLIP_ID", GetType(Decimal)))

        Dim p_OWNER_IDParameter As Data.Objects.ObjectParameter = If(p_OWNER_ID.HasValue, New Data.Objects.ObjectParameter("P_OWNER_ID", p_OWNER_ID), New Data.Objects.ObjectParameter("P_OWNER_ID", GetType(Decimal)))

        Dim p_DEPOT_IDParameter As Data.Objects.ObjectParameter = If(p_DEPOT_ID.HasValue, New Data.Objects.ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New Data.Objects.ObjectParameter("P_DEPOT_ID", GetType(Decimal)))

        Dim p_USERParameter As Data.Objects.ObjectParameter = If(p_USER IsNot Nothing, New Data.Objects.ObjectParameter("P_USER", p_USER), New Data.Objects.ObjectParameter("P_USER", GetType(String)))

        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INBOUND_SP_DELETE_PACKING_SLIP", p_PACKING_SLIP_IDParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_USERParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Copies an inbound order identified by p_IBOSRCID, with p_USER recorded as the actor. Only a
    ''' message comes back, so any id of a new order is not returned through this wrapper.
    ''' </summary>
    Public Overridable Function PK_INBOUND_COPY_INORDER(p_IBOSRCID As Nullable(Of Decimal), p_USER As String, p_MSG As Data.Objects.ObjectParameter) As Integer
        Dim p_IBOSRCIDParameter As Data.Objects.ObjectParameter = If(p_IBOSRCID.HasValue, New Data.Objects.ObjectParameter("P_IBOSRCID", p_IBOSRCID), New Data.Objects.ObjectParameter("P_IBOSRCID", GetType(Decimal)))

        Dim p_USERParameter As Data.Objects.ObjectParameter = If(p_USER IsNot Nothing, New Data.Objects.ObjectParameter("P_USER", p_USER), New Data.Objects.ObjectParameter("P_USER", GetType(String)))

        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INBOUND_COPY_INORDER", p_IBOSRCIDParameter, p_USERParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Runs the import procedure for one process id and reports a message plus two counters,
    ''' inserted rows and rows read.
    ''' </summary>
    Public Overridable Function PK_INBOUND_SP_INBOUNDORDERS_IMPORT_WIZARD(p_PROCESS_ID As Nullable(Of Decimal), p_USERNAME As String, p_MSG As Data.Objects.ObjectParameter, p_INSERTED_ROWS As Data.Objects.ObjectParameter, p_ROWS_READ As Data.Objects.ObjectParameter) As Integer
        Dim p_PROCESS_IDParameter As Data.Objects.ObjectParameter = If(p_PROCESS_ID.HasValue, New Data.Objects.ObjectParameter("P_PROCESS_ID", p_PROCESS_ID), New Data.Objects.ObjectParameter("P_PROCESS_ID", GetType(Decimal)))

        Dim p_USERNAMEParameter As Data.Objects.ObjectParameter = If(p_USERNAME IsNot Nothing, New Data.Objects.ObjectParameter("P_USERNAME", p_USERNAME), New Data.Objects.ObjectParameter("P_USERNAME", GetType(String)))

        ' The three outputs come after the two inputs, in the order the signature declares.
        ' Comparing p_INSERTED_ROWS with p_ROWS_READ after the call is up to the caller.
        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INBOUND_SP_INBOUNDORDERS_IMPORT_WIZARD", p_PROCESS_IDParameter, p_USERNAMEParameter, p_MSG, p_INSERTED_ROWS, p_ROWS_READ)
    End Function

    ''' <summary>
    ''' Cancels a set of tasks given as one string, P_TASKS_ID. Note the plural TASKS in the name,
    ''' which differs from P_TASK_ID in the single-task wrappers.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKS_CANCEL_ALL(p_TASKS_ID As String, p_USERNAME As String, p_MSG As Data.Objects.ObjectParameter) As Integer
        Dim p_TASKS_IDParameter As Data.Objects.ObjectParameter = If(p_TASKS_ID IsNot Nothing, New Data.Objects.ObjectParameter("P_TASKS_ID", p_TASKS_ID), New Data.Objects.ObjectParameter("P_TASKS_ID", GetType(String)))

        Dim p_USERNAMEParameter As Data.Objects.ObjectParameter = If(p_USERNAME IsNot Nothing, New Data.Objects.ObjectParameter("P_USERNAME", p_USERNAME), New Data.Objects.ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TASKS_CANCEL_ALL", p_TASKS_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Completes a set of tasks given as one string. It takes the same three arguments as the
    ''' cancel and enable variants next to it.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKS_COMPLETE_ALL(p_TASKS_ID As String, p_USERNAME As String, p_MSG As Data.Objects.ObjectParameter) As Integer
        Dim p_TASKS_IDParameter As Data.Objects.ObjectParameter = If(p_TASKS_ID IsNot Nothing, New Data.Objects.ObjectParameter("P_TASKS_ID", p_TASKS_ID), New Data.Objects.ObjectParameter("P_TASKS_ID", GetType(String)))

        Dim p_USERNAMEParameter As Data.Objects.ObjectParameter = If(p_USERNAME IsNot Nothing, New Data.Objects.ObjectParameter("P_USERNAME", p_USERNAME), New Data.Objects.ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TASKS_COMPLETE_ALL", p_TASKS_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Enables a set of tasks given as one string, on behalf of p_USERNAME.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_TASKS_ENABLE_ALL(p_TASKS_ID As String, p_USERNAME As String, p_MSG As Data.Objects.ObjectParameter) As Integer
        Dim p_TASKS_IDParameter As Data.Objects.ObjectParameter = If(p_TASKS_ID IsNot Nothing, New Data.Objects.ObjectParameter("P_TASKS_ID", p_TASKS_ID), New Data.Objects.ObjectParameter("P_TASKS_ID", GetType(String)))

        Dim p_USERNAMEParameter As Data.Objects.ObjectParameter = If(p_USERNAME IsNot Nothing, New Data.Objects.ObjectParameter("P_USERNAME", p_USERNAME), New Data.Objects.ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_TASKS_ENABLE_ALL", p_TASKS_IDParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Changes a setting on a set of tasks listed in one string. p_USERTASK_IS is an Integer, which
    ''' is the only Nullable(Of Integer) flag among the maintenance wrappers.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_USERTASK_CHANGE_ALL(p_TASK_IDS As String, p_USERTASK_IS As Nullable(Of Integer), p_USERNAME As String, p_MSG As Data.Objects.ObjectParameter) As Integer
        Dim p_TASK_IDSParameter As Data.Objects.ObjectParameter = If(p_TASK_IDS IsNot Nothing, New Data.Objects.ObjectParameter("P_TASK_IDS", p_TASK_IDS), New Data.Objects.ObjectParameter("P_TASK_IDS", GetType(String)))

        ' A missing value becomes a null typed as Integer, so its declared type stays Integer, as
        ' it does when a value is supplied.
        Dim p_USERTASK_ISParameter As Data.Objects.ObjectParameter = If(p_USERTASK_IS.HasValue, New Data.Objects.ObjectParameter("P_USERTASK_IS", p_USERTASK_IS), New Data.Objects.ObjectParameter("P_USERTASK_IS", GetType(Integer)))

        Dim p_USERNAMEParameter As Data.Objects.ObjectParameter = If(p_USERNAME IsNot Nothing, New Data.Objects.ObjectParameter("P_USERNAME", p_USERNAME), New Data.Objects.ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_USERTASK_CHANGE_ALL", p_TASK_IDSParameter, p_USERTASK_ISParameter, p_USERNAMEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Sends one inbound record with fifteen arguments: item code, quantity, lot, two dates as
    ''' strings, weight, extra fields, serial numbers, a QA state, owner, depot and user. p_LPN_CODE
    ''' is not an input that this method wraps; the caller's own ObjectParameter is passed through,
    ''' so it can carry a value in, out, or both, depending on how the import declares it.
    ''' </summary>
    Public Overridable Function PK_INBOUND_SP_INBOUND21(p_TPS_ID As Nullable(Of Integer), p_ITEM_CODE As String, p_LPN_CODE As Data.Objects.ObjectParameter, p_QTY As Nullable(Of Decimal), p_LOT As String, p_CREATED_DATE As String, p_EXP_DATE As String, p_WHEIGH As Nullable(Of Decimal), p_FIELDS As String, p_SERIAL_NUMBERS As String, p_QA_STATE_ID As Nullable(Of Decimal), p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_USER As String, p_MSG As Data.Objects.ObjectParameter) As Integer
        ' P_TPS_ID is an Integer here, while PK_INBOUND_SP_INBOUND_AUTOMATIC takes it as a
        ' Decimal, so the same id may need converting between wrappers.
        Dim p_TPS_IDParameter As Data.Objects.ObjectParameter = If(p_TPS_ID.HasValue, New Data.Objects.ObjectParameter("P_TPS_ID", p_TPS_ID), New Data.Objects.ObjectParameter("P_TPS_ID", GetType(Integer)))

        Dim p_ITEM_CODEParameter As Data.Objects.ObjectParameter = If(p_ITEM_CODE IsNot Nothing, New Data.Objects.ObjectParameter("P_ITEM_CODE", p_ITEM_CODE), New Data.Objects.ObjectParameter("P_ITEM_CODE", GetType(String)))

        Dim p_QTYParameter As Data.Objects.ObjectParameter = If(p_QTY.HasValue, New Data.Objects.ObjectParameter("P_QTY", p_QTY), New Data.Objects.ObjectParameter("P_QTY", GetType(Decimal)))

        Dim p_LOTParameter As Data.Objects.ObjectParameter = If(p_LOT IsNot Nothing, New Data.Objects.ObjectParameter("P_LOT", p_LOT), New Data.Objects.ObjectParameter("P_LOT", GetType(String)))

        ' Dates travel as strings in this method, not as Date values, so the caller controls the
        ' format completely and a badly formatted value fails only inside the procedure.
        Dim p_CREATED_DATEParameter As Data.Objects.ObjectParameter = If(p_CREATED_DATE IsNot Nothing, New Data.Objects.ObjectParameter("P_CREATED_DATE", p_CREATED_DATE), New Data.Objects.ObjectParameter("P_CREATED_DATE", GetType(String)))

        Dim p_EXP_DATEParameter As Data.Objects.ObjectParameter = If(p_EXP_DATE IsNot Nothing, New Data.Objects.ObjectParameter("P_EXP_DATE", p_EXP_DATE), New Data.Objects.ObjectParameter("P_EXP_DATE", GetType(String)))

        Dim p_WHEIGHParameter As Data.Objects.ObjectParameter = If(p_WHEIGH.HasValue, New Data.Objects.ObjectParameter("P_WHEIGH", p_WHEIGH), New Data.Objects.ObjectParameter("P_WHEIGH", GetType(Decimal)))

        Dim p_FIELDSParameter As Data.Objects.ObjectParameter = If(p_FIELDS IsNot Nothing, New Data.Objects.ObjectParameter("P_FIELDS", p_FIELDS), New Data.Objects.ObjectParameter("P_FIELDS", GetType(String)))

        Dim p_SERIAL_NUMBERSParameter As Data.Objects.ObjectParameter = If(p_SERIAL_NUMBERS IsNot Nothing, New Data.Objects.ObjectParameter("P_SERIAL_NUMBERS", p_SERIAL_NUMBERS), New Data.Objects.ObjectParameter("P_SERIAL_NUMBERS", GetType(String)))

        Dim p_QA_STATE_IDParameter As Data.Objects.ObjectParameter = If(p_QA_STATE_ID.HasValue, New Data.Objects.ObjectParameter("P_QA_STATE_ID", p_QA_STATE_ID), New Data.Objects.ObjectParameter("P_QA_STATE_ID", GetType(Decimal)))

        Dim p_OWNER_IDParameter As Data.Objects.ObjectParameter = If(p_OWNER_ID.HasValue, New Data.Objects.ObjectParameter("P_OWNER_ID", p_OWNER_ID), New Data.Objects.ObjectParameter("P_OWNER_ID", GetType(Decimal)))

        Dim p_DEPOT_IDParameter As Data.Objects.ObjectParameter = If(p_DEPOT_ID.HasValue, New Data.Objects.ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New Data.Objects.ObjectParameter("P_DEPOT_ID", GetType(Decimal)))

        Dim p_USERParameter As Data.Objects.ObjectParameter = If(p_USER IsNot Nothing, New Data.Objects.ObjectParameter("P_USER", p_USER), New Data.Objects.ObjectParameter("P_USER", GetType(String)))

        ' p_LPN_CODE goes third, between the item code and the quantity, as the caller's own
        ' object. Its value can be read afterwards from that same object.
        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INBOUND_SP_INBOUND21", p_TPS_IDParameter, p_ITEM_CODEParameter, p_LPN_CODE, p_QTYParameter, p_LOTParameter, p_CREATED_DATEParameter, p_EXP_DATEParameter, p_WHEIGHParameter, p_FIELDSParameter, p_SERIAL_NUMBERSParameter, p_QA_STATE_IDParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_USERParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Closes inbound work for p_TPS_ID. Owner and depot are Integer here, unlike the Decimal ids
    ''' used by most other inbound wrappers, so typed nulls are also declared as Integer.
    ''' </summary>
    Public Overridable Function PK_INBOUND_SP_CLOSE_INBOUND2(p_TPS_ID As Nullable(Of Integer), p_OWNER_ID As Nullable(Of Integer), p_DEPOT_ID As Nullable(Of Integer), p_CLOSE_INBOUND_ORDER As String, p_USER As String, p_MSG As Data.Objects.ObjectParameter) As Integer
        Dim p_TPS_IDParameter As Data.Objects.ObjectParameter = If(p_TPS_ID.HasValue, New Data.Objects.ObjectParameter("P_TPS_ID", p_TPS_ID), New Data.Objects.ObjectParameter("P_TPS_ID", GetType(Integer)))

        ' Since the nulls are typed Integer, a provider mapping that expects a Decimal here would
        ' see a type mismatch even when no value is sent.
        Dim p_OWNER_IDParameter As Data.Objects.ObjectParameter = If(p_OWNER_ID.HasValue, New Data.Objects.ObjectParameter("P_OWNER_ID", p_OWNER_ID), New Data.Objects.ObjectParameter("P_OWNER_ID", GetType(Integer)))

        Dim p_DEPOT_IDParameter As Data.Objects.ObjectParameter = If(p_DEPOT_ID.HasValue, New Data.Objects.ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New Data.Objects.ObjectParameter("P_DEPOT_ID", GetType(Integer)))

        Dim p_CLOSE_INBOUND_ORDERParameter As Data.Objects.ObjectParameter = If(p_CLOSE_INBOUND_ORDER IsNot Nothing, New Data.Objects.ObjectParameter("P_CLOSE_INBOUND_ORDER", p_CLOSE_INBOUND_ORDER), New Data.Objects.ObjectParameter("P_CLOSE_INBOUND_ORDER", GetType(String)))

        Dim p_USERParameter As Data.Objects.ObjectParameter = If(p_USER IsNot Nothing, New Data.Objects.ObjectParameter("P_USER", p_USER), New Data.Objects.ObjectParameter("P_USER", GetType(String)))

        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INBOUND_SP_CLOSE_INBOUND2", p_TPS_IDParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_CLOSE_INBOUND_ORDERParameter, p_USERParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Has the same fifteen parameters as PK_INBOUND_SP_INBOUND21, built in the same way, but runs
    ''' the PK_INBOUND_SP_INBOUND2 import. Any change to one parameter list should be checked
    ''' against the other.
    ''' </summary>
    Public Overridable Function PK_INBOUND_SP_INBOUND2(p_TPS_ID As Nullable(Of Integer), p_ITEM_CODE As String, p_LPN_CODE As Data.Objects.ObjectParameter, p_QTY As Nullable(Of Decimal), p_LOT As String, p_CREATED_DATE As String, p_EXP_DATE As String, p_WHEIGH As Nullable(Of Decimal), p_FIELDS As String, p_SERIAL_NUMBERS As String, p_QA_STATE_ID As Nullable(Of Decimal), p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_USER As String, p_MSG As Data.Objects.ObjectParameter) As Integer
        Dim p_TPS_IDParameter As Data.Objects.ObjectParameter = If(p_TPS_ID.HasValue, New Data.Objects.ObjectParameter("P_TPS_ID", p_TPS_ID), New Data.Objects.ObjectParameter("P_TPS_ID", GetType(Integer)))

        Dim p_ITEM_CODEParameter As Data.Objects.ObjectParameter = If(p_ITEM_CODE IsNot Nothing, New Data.Objects.ObjectParameter("P_ITEM_CODE", p_ITEM_CODE), New Data.Objects.ObjectParameter("P_ITEM_CODE", GetType(String)))

        Dim p_QTYParameter As Data.Objects.ObjectParameter = If(p_QTY.HasValue, New Data.Objects.ObjectParameter("P_QTY", p_QTY), New Data.Objects.ObjectParameter("P_QTY", GetType(Decimal)))

        Dim p_LOTParameter As Data.Objects.ObjectParameter = If(p_LOT IsNot Nothing, New Data.Objects.ObjectParameter("P_LOT", p_LOT), New Data.Objects.ObjectParameter("P_LOT", GetType(String)))

        Dim p_CREATED_DATEParameter As Data.Objects.ObjectParameter = If(p_CREATED_DATE IsNot Nothing, New Data.Objects.ObjectParameter("P_CREATED_DATE", p_CREATED_DATE), New Data.Objects.ObjectParameter("P_CREATED_DATE", GetType(String)))

        Dim p_EXP_DATEParameter As Data.Objects.ObjectParameter = If(p_EXP_DATE IsNot Nothing, New Data.Objects.ObjectParameter("P_EXP_DATE", p_EXP_DATE), New Data.Objects.ObjectParameter("P_EXP_DATE", GetType(String)))

        Dim p_WHEIGHParameter As Data.Objects.ObjectParameter = If(p_WHEIGH.HasValue, New Data.Objects.ObjectParameter("P_WHEIGH", p_WHEIGH), New Data.Objects.ObjectParameter("P_WHEIGH", GetType(Decimal)))

        Dim p_FIELDSParameter As Data.Objects.ObjectParameter = If(p_FIELDS IsNot Nothing, New Data.Objects.ObjectParameter("P_FIELDS", p_FIELDS), New Data.Objects.ObjectParameter("P_FIELDS", GetType(String)))

        Dim p_SERIAL_NUMBERSParameter As Data.Objects.ObjectParameter = If(p_SERIAL_NUMBERS IsNot Nothing, New Data.Objects.ObjectParameter("P_SERIAL_NUMBERS", p_SERIAL_NUMBERS), New Data.Objects.ObjectParameter("P_SERIAL_NUMBERS", GetType(String)))

        Dim p_QA_STATE_IDParameter As Data.Objects.ObjectParameter = If(p_QA_STATE_ID.HasValue, New Data.Objects.ObjectParameter("P_QA_STATE_ID", p_QA_STATE_ID), New Data.Objects.ObjectParameter("P_QA_STATE_ID", GetType(Decimal)))

        Dim p_OWNER_IDParameter As Data.Objects.ObjectParameter = If(p_OWNER_ID.HasValue, New Data.Objects.ObjectParameter("P_OWNER_ID", p_OWNER_ID), New Data.Objects.ObjectParameter("P_OWNER_ID", GetType(Decimal)))

        Dim p_DEPOT_IDParameter As Data.Objects.ObjectParameter = If(p_DEPOT_ID.HasValue, New Data.Objects.ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New Data.Objects.ObjectParameter("P_DEPOT_ID", GetType(Decimal)))

        Dim p_USERParameter As Data.Objects.ObjectParameter = If(p_USER IsNot Nothing, New Data.Objects.ObjectParameter("P_USER", p_USER), New Data.Objects.ObjectParameter("P_USER", GetType(String)))

        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INBOUND_SP_INBOUND2", p_TPS_IDParameter, p_ITEM_CODEParameter, p_LPN_CODE, p_QTYParameter, p_LOTParameter, p_CREATED_DATEParameter, p_EXP_DATEParameter, p_WHEIGHParameter, p_FIELDSParameter, p_SERIAL_NUMBERSParameter, p_QA_STATE_IDParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_USERParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Asks for label content for an inbound order, an item and a quantity, with every input an
    ''' Integer. The result comes only through p_LABELS.
    ''' </summary>
    Public Overridable Function PK_TSPL_SP_LABEL_INBOUNDORDER(p_IBO_ID As Nullable(Of Integer), p_ITEM_ID As Nullable(Of Integer), p_QTY As Nullable(Of Integer), p_LABELS As Data.Objects.ObjectParameter) As Integer
        Dim p_IBO_IDParameter As Data.Objects.ObjectParameter = If(p_IBO_ID.HasValue, New Data.Objects.ObjectParameter("P_IBO_ID", p_IBO_ID), New Data.Objects.ObjectParameter("P_IBO_ID", GetType(Integer)))

        Dim p_ITEM_IDParameter As Data.Objects.ObjectParameter = If(p_ITEM_ID.HasValue, New Data.Objects.ObjectParameter("P_ITEM_ID", p_ITEM_ID), New Data.Objects.ObjectParameter("P_ITEM_ID", GetType(Integer)))

        ' The quantity is an Integer here, while the other wrappers pass P_QTY as a Decimal. A
        ' fractional quantity would have to be converted before calling.
        Dim p_QTYParameter As Data.Objects.ObjectParameter = If(p_QTY.HasValue, New Data.Objects.ObjectParameter("P_QTY", p_QTY), New Data.Objects.ObjectParameter("P_QTY", GetType(Integer)))

        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_TSPL_SP_LABEL_INBOUNDORDER", p_IBO_IDParameter, p_ITEM_IDParameter, p_QTYParameter, p_LABELS)
    End Function

    ''' <summary>
    ''' Processes one line, identified by an order id and a code, with a quantity and user. It
    ''' returns a message and, in p_QTY_ORDER, a second output.
    ''' </summary>
    Public Overridable Function PK_INBOUND_SP_PROCESS_INBOUND_LINE(p_IBO_ID As Nullable(Of Integer), p_CODE As String, p_QTY As Nullable(Of Decimal), p_USERNAME As String, p_MSG As Data.Objects.ObjectParameter, p_QTY_ORDER As Data.Objects.ObjectParameter) As Integer
        Dim p_IBO_IDParameter As Data.Objects.ObjectParameter = If(p_IBO_ID.HasValue, New Data.Objects.ObjectParameter("P_IBO_ID", p_IBO_ID), New Data.Objects.ObjectParameter("P_IBO_ID", GetType(Integer)))

        Dim p_CODEParameter As Data.Objects.ObjectParameter = If(p_CODE IsNot Nothing, New Data.Objects.ObjectParameter("P_CODE", p_CODE), New Data.Objects.ObjectParameter("P_CODE", GetType(String)))

        Dim p_QTYParameter As Data.Objects.ObjectParameter = If(p_QTY.HasValue, New Data.Objects.ObjectParameter("P_QTY", p_QTY), New Data.Objects.ObjectParameter("P_QTY", GetType(Decimal)))

        Dim p_USERNAMEParameter As Data.Objects.ObjectParameter = If(p_USERNAME IsNot Nothing, New Data.Objects.ObjectParameter("P_USERNAME", p_USERNAME), New Data.Objects.ObjectParameter("P_USERNAME", GetType(String)))

        ' Both outputs follow the four inputs. Reading p_QTY_ORDER is only meaningful once the
        ' call returns without throwing.
        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INBOUND_SP_PROCESS_INBOUND_LINE", p_IBO_IDParameter, p_CODEParameter, p_QTYParameter, p_USERNAMEParameter, p_MSG, p_QTY_ORDER)
    End Function

    ''' <summary>
    ''' Creates packing slips for the orders listed in p_INBORDERS, with eighteen arguments. It
    ''' returns three counters or flags, processed, skipped and error, plus a message.
    ''' </summary>
    Public Overridable Function PK_INBOUND_SP_CREATE_PACKING_SLIPS(p_OWNER_ID As Nullable(Of Integer), p_DEPOT_ID As Nullable(Of Integer), p_INBORDERS As String, p_PLATFORM_ID As Nullable(Of Integer), p_TRAFICCONTROL_ID As Nullable(Of Integer), p_DATE As Nullable(Of Date), p_NOTE As String, p_CROSSDOCKING As String, p_LOCATION_TYPE As String, p_LOCATION_ID As Nullable(Of Integer), p_LOCATION As String, p_USERNAME As String, p_DOCUMENT As String, p_DOCUMENT2 As String, p_PROCESSED As Data.Objects.ObjectParameter, p_SKIPPED As Data.Objects.ObjectParameter, p_ERROR As Data.Objects.ObjectParameter, p_MSG As Data.Objects.ObjectParameter) As Integer
        Dim p_OWNER_IDParameter As Data.Objects.ObjectParameter = If(p_OWNER_ID.HasValue, New Data.Objects.ObjectParameter("P_OWNER_ID", p_OWNER_ID), New Data.Objects.ObjectParameter("P_OWNER_ID", GetType(Integer)))

        Dim p_DEPOT_IDParameter As Data.Objects.ObjectParameter = If(p_DEPOT_ID.HasValue, New Data.Objects.ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New Data.Objects.ObjectParameter("P_DEPOT_ID", GetType(Integer)))

        Dim p_INBORDERSParameter As Data.Objects.ObjectParameter = If(p_INBORDERS IsNot Nothing, New Data.Objects.ObjectParameter("P_INBORDERS", p_INBORDERS), New Data.Objects.ObjectParameter("P_INBORDERS", GetType(String)))

        Dim p_PLATFORM_IDParameter As Data.Objects.ObjectParameter = If(p_PLATFORM_ID.HasValue, New Data.Objects.ObjectParameter("P_PLATFORM_ID", p_PLATFORM_ID), New Data.Objects.ObjectParameter("P_PLATFORM_ID", GetType(Integer)))

        Dim p_TRAFICCONTROL_IDParameter As Data.Objects.ObjectParameter = If(p_TRAFICCONTROL_ID.HasValue, New Data.Objects.ObjectParameter("P_TRAFICCONTROL_ID", p_TRAFICCONTROL_ID), New Data.Objects.ObjectParameter("P_TRAFICCONTROL_ID", GetType(Integer)))

        ' P_DATE is the only Date parameter in the class. A Nothing date is sent as a null typed
        ' Date rather than being replaced with the current date.
        Dim p_DATEParameter As Data.Objects.ObjectParameter = If(p_DATE.HasValue, New Data.Objects.ObjectParameter("P_DATE", p_DATE), New Data.Objects.ObjectParameter("P_DATE", GetType(Date)))

        Dim p_NOTEParameter As Data.Objects.ObjectParameter = If(p_NOTE IsNot Nothing, New Data.Objects.ObjectParameter("P_NOTE", p_NOTE), New Data.Objects.ObjectParameter("P_NOTE", GetType(String)))

        Dim p_CROSSDOCKINGParameter As Data.Objects.ObjectParameter = If(p_CROSSDOCKING IsNot Nothing, New Data.Objects.ObjectParameter("P_CROSSDOCKING", p_CROSSDOCKING), New Data.Objects.ObjectParameter("P_CROSSDOCKING", GetType(String)))

        Dim p_LOCATION_TYPEParameter As Data.Objects.ObjectParameter = If(p_LOCATION_TYPE IsNot Nothing, New Data.Objects.ObjectParameter("P_LOCATION_TYPE", p_LOCATION_TYPE), New Data.Objects.ObjectParameter("P_LOCATION_TYPE", GetType(String)))

        Dim p_LOCATION_IDParameter As Data.Objects.ObjectParameter = If(p_LOCATION_ID.HasValue, New Data.Objects.ObjectParameter("P_LOCATION_ID", p_LOCATION_ID), New Data.Objects.ObjectParameter("P_LOCATION_ID", GetType(Integer)))

        Dim p_LOCATIONParameter As Data.Objects.ObjectParameter = If(p_LOCATION IsNot Nothing, New Data.Objects.ObjectParameter("P_LOCATION", p_LOCATION), New Data.Objects.ObjectParameter("P_LOCATION", GetType(String)))

        Dim p_USERNAMEParameter As Data.Objects.ObjectParameter = If(p_USERNAME IsNot Nothing, New Data.Objects.ObjectParameter("P_USERNAME", p_USERNAME), New Data.Objects.ObjectParameter("P_USERNAME", GetType(String)))

        Dim p_DOCUMENTParameter As Data.Objects.ObjectParameter = If(p_DOCUMENT IsNot Nothing, New Data.Objects.ObjectParameter("P_DOCUMENT", p_DOCUMENT), New Data.Objects.ObjectParameter("P_DOCUMENT", GetType(String)))

        Dim p_DOCUMENT2Parameter As Data.Objects.ObjectParameter = If(p_DOCUMENT2 IsNot Nothing, New Data.Objects.ObjectParameter("P_DOCUMENT2", p_DOCUMENT2), New Data.Objects.ObjectParameter("P_DOCUMENT2", GetType(String)))

        ' There are fourteen inputs followed by four caller outputs. Because parameters bind by
        ' name, adding or renaming a parameter here requires the same change in the function
        ' import.
        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INBOUND_SP_CREATE_PACKING_SLIPS", p_OWNER_IDParameter, p_DEPOT_IDParameter, p_INBORDERSParameter, p_PLATFORM_IDParameter, p_TRAFICCONTROL_IDParameter, p_DATEParameter, p_NOTEParameter, p_CROSSDOCKINGParameter, p_LOCATION_TYPEParameter, p_LOCATION_IDParameter, p_LOCATIONParameter, p_USERNAMEParameter, p_DOCUMENTParameter, p_DOCUMENT2Parameter, p_PROCESSED, p_SKIPPED, p_ERROR, p_MSG)
    End Function

    ''' <summary>
    ''' The same as PK_INBOUND_SP_CREATE_PACKING_SLIPS except for an extra leading P_TPS_ID and a
    ''' different function import name, so changes to the shared parameters must be made in both
    ''' methods.
    ''' </summary>
    Public Overridable Function PK_INBOUND_SP_CREATE_PACKING_SLIPS_WS(p_TPS_ID As Nullable(Of Integer), p_OWNER_ID As Nullable(Of Integer), p_DEPOT_ID As Nullable(Of Integer), p_INBORDERS As String, p_PLATFORM_ID As Nullable(Of Integer), p_TRAFICCONTROL_ID As Nullable(Of Integer), p_DATE As Nullable(Of Date), p_NOTE As String, p_CROSSDOCKING As String, p_LOCATION_TYPE As String, p_LOCATION_ID As Nullable(Of Integer), p_LOCATION As String, p_USERNAME As String, p_DOCUMENT As String, p_DOCUMENT2 As String, p_PROCESSED As Data.Objects.ObjectParameter, p_SKIPPED As Data.Objects.ObjectParameter, p_ERROR As Data.Objects.ObjectParameter, p_MSG As Data.Objects.ObjectParameter) As Integer
        Dim p_TPS_IDParameter As Data.Objects.ObjectParameter = If(p_TPS_ID.HasValue, New Data.Objects.ObjectParameter("P_TPS_ID", p_TPS_ID), New Data.Objects.ObjectParameter("P_TPS_ID", GetType(Integer)))

        Dim p_OWNER_IDParameter As Data.Objects.ObjectParameter = If(p_OWNER_ID.HasValue, New Data.Objects.ObjectParameter("P_OWNER_ID", p_OWNER_ID), New Data.Objects.ObjectParameter("P_OWNER_ID", GetType(Integer)))

        Dim p_DEPOT_IDParameter As Data.Objects.ObjectParameter = If(p_DEPOT_ID.HasValue, New Data.Objects.ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New Data.Objects.ObjectParameter("P_DEPOT_ID", GetType(Integer)))

        Dim p_INBORDERSParameter As Data.Objects.ObjectParameter = If(p_INBORDERS IsNot Nothing, New Data.Objects.ObjectParameter("P_INBORDERS", p_INBORDERS), New Data.Objects.ObjectParameter("P_INBORDERS", GetType(String)))

        Dim p_PLATFORM_IDParameter As Data.Objects.ObjectParameter = If(p_PLATFORM_ID.HasValue, New Data.Objects.ObjectParameter("P_PLATFORM_ID", p_PLATFORM_ID), New Data.Objects.ObjectParameter("P_PLATFORM_ID", GetType(Integer)))

        Dim p_TRAFICCONTROL_IDParameter As Data.Objects.ObjectParameter = If(p_TRAFICCONTROL_ID.HasValue, New Data.Objects.ObjectParameter("P_TRAFICCONTROL_ID", p_TRAFICCONTROL_ID), New Data.Objects.ObjectParameter("P_TRAFICCONTROL_ID", GetType(Integer)))

        Dim p_DATEParameter As Data.Objects.ObjectParameter = If(p_DATE.HasValue, New Data.Objects.ObjectParameter("P_DATE", p_DATE), New Data.Objects.ObjectParameter("P_DATE", GetType(Date)))

        Dim p_NOTEParameter As Data.Objects.ObjectParameter = If(p_NOTE IsNot Nothing, New Data.Objects.ObjectParameter("P_NOTE", p_NOTE), New Data.Objects.ObjectParameter("P_NOTE", GetType(String)))

        Dim p_CROSSDOCKINGParameter As Data.Objects.ObjectParameter = If(p_CROSSDOCKING IsNot Nothing, New Data.Objects.ObjectParameter("P_CROSSDOCKING", p_CROSSDOCKING), New Data.Objects.ObjectParameter("P_CROSSDOCKING", GetType(String)))

        Dim p_LOCATION_TYPEParameter As Data.Objects.ObjectParameter = If(p_LOCATION_TYPE IsNot Nothing, New Data.Objects.ObjectParameter("P_LOCATION_TYPE", p_LOCATION_TYPE), New Data.Objects.ObjectParameter("P_LOCATION_TYPE", GetType(String)))

        Dim p_LOCATION_IDParameter As Data.Objects.ObjectParameter = If(p_LOCATION_ID.HasValue, New Data.Objects.ObjectParameter("P_LOCATION_ID", p_LOCATION_ID), New Data.Objects.ObjectParameter("P_LOCATION_ID", GetType(Integer)))

        Dim p_LOCATIONParameter As Data.Objects.ObjectParameter = If(p_LOCATION IsNot Nothing, New Data.Objects.ObjectParameter("P_LOCATION", p_LOCATION), New Data.Objects.ObjectParameter("P_LOCATION", GetType(String)))

        Dim p_USERNAMEParameter As Data.Objects.ObjectParameter = If(p_USERNAME IsNot Nothing, New Data.Objects.ObjectParameter("P_USERNAME", p_USERNAME), New Data.Objects.ObjectParameter("P_USERNAME", GetType(String)))

        Dim p_DOCUMENTParameter As Data.Objects.ObjectParameter = If(p_DOCUMENT IsNot Nothing, New Data.Objects.ObjectParameter("P_DOCUMENT", p_DOCUMENT), New Data.Objects.ObjectParameter("P_DOCUMENT", GetType(String)))

        Dim p_DOCUMENT2Parameter As Data.Objects.ObjectParameter = If(p_DOCUMENT2 IsNot Nothing, New Data.Objects.ObjectParameter("P_DOCUMENT2", p_DOCUMENT2), New Data.Objects.ObjectParameter("P_DOCUMENT2", GetType(String)))

        ' As in the method above, the outputs p_PROCESSED, p_SKIPPED, p_ERROR and p_MSG come last
        ' and belong to the caller, who must create them with matching names before the call.
        Return DirectCast(Me, Infrastructure.IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_INBOUND_SP_CREATE_PACKING_SLIPS_WS", p_TPS_IDParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_INBORDERSParameter, p_PLATFORM_IDParameter, p_TRAFICCONTROL_IDParameter, p_DATEParameter, p_NOTEParameter, p_CROSSDOCKINGParameter, p_LOCATION_TYPEParameter, p_LOCATION_IDParameter, p_LOCATIONParameter, p_USERNAMEParameter, p_DOCUMENTParameter, p_DOCUMENT2Parameter, p_PROCESSED, p_SKIPPED, p_ERROR, p_MSG)
    End Function

End Class
