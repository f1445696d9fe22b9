' Stand-in for the Entity Framework 6 provider of Oracle's data provider
' (Oracle.DataAccess.Client.OracleProviderServices): the provider manifest for the Oracle store types
' the mapping uses and the commands for the trees Entity Framework hands over, run on MariaDB
' (sql_mode=ORACLE) through the stand-in's OracleCommand.
Imports System.Data.Common
Imports System.Data.Entity.Core.Common
Imports System.Data.Entity.Core.Common.CommandTrees
Imports System.Data.Entity.Core.Metadata.Edm
Imports System.Xml

Namespace Oracle.DataAccess.Client

    Public NotInheritable Class OracleProviderServices
        Inherits DbProviderServices

        Public Shared ReadOnly Instance As New OracleProviderServices()

        Protected Overrides Function GetDbProviderManifestToken(connection As DbConnection) As String
            ' The token is fixed and the connection is never read, whereas the real Oracle
            ' provider takes the token from the version of the server it connects to.
            Return "11.2"
        End Function

        Protected Overrides Function GetDbProviderManifest(manifestToken As String) As DbProviderManifest
            ' The token is ignored, so every token gets the same manifest. The real provider
            ' builds its manifest to match the token's server version.
            Return New OracleProviderManifest()
        End Function

        Protected Overrides Function CreateDbCommandDefinition(providerManifest As DbProviderManifest, commandTree As DbCommandTree) As DbCommandDefinition
            Dim cmd As New OracleCommand()
            Dim gen As New OracleSqlGenerator()
            If TypeOf commandTree Is DbFunctionCommandTree Then
                Dim f = DirectCast(commandTree, DbFunctionCommandTree).EdmFunction
                cmd.CommandType = CommandType.StoredProcedure
                cmd.CommandText = If(String.IsNullOrEmpty(f.StoreFunctionNameAttribute), f.Name, f.StoreFunctionNameAttribute)
                For Each fp In f.Parameters
                    cmd.Parameters.Add(NewParameter(fp.Name, fp.TypeUsage, Nothing, If(fp.Mode = ParameterMode.Out, ParameterDirection.Output, ParameterDirection.Input)))
                Next
            Else
                cmd.CommandText = gen.Generate(commandTree)
                For Each kv In commandTree.Parameters
                    cmd.Parameters.Add(NewParameter(kv.Key, kv.Value, Nothing, ParameterDirection.Input))
                Next
                For Each c In gen.Constants
                    cmd.Parameters.Add(NewParameter(c.Item1, c.Item3, c.Item2, ParameterDirection.Input))
                Next
            End If
            Return CreateCommandDefinition(cmd)
        End Function

        Private Shared Function NewParameter(name As String, type As TypeUsage, value As Object, direction As ParameterDirection) As OracleParameter
            Dim p As New OracleParameter() With {.ParameterName = name, .Direction = direction, .Value = If(value, DBNull.Value)}
            Dim pt = TryCast(type.EdmType, PrimitiveType)
            If pt IsNot Nothing Then
                Select Case pt.PrimitiveTypeKind
                    Case PrimitiveTypeKind.Int16 : p.DbType = DbType.Int16
                    Case PrimitiveTypeKind.Int32 : p.DbType = DbType.Int32
                    Case PrimitiveTypeKind.Int64 : p.DbType = DbType.Int64
                    Case PrimitiveTypeKind.Decimal : p.DbType = DbType.Decimal
                    Case PrimitiveTypeKind.DateTime : p.DbType = DbType.DateTime
                    Case PrimitiveTypeKind.Binary : p.DbType = DbType.Binary
                    Case PrimitiveTypeKind.String : p.DbType = DbType.String
                End Select
            End If
            If direction <> ParameterDirection.Input AndAlso p.DbType = DbType.String Then p.Size = 4000
            Return p
        End Function
    End Class

    ''' <summary>The store types the mapping (ContextInbound.ssdl) uses: number (precision 5, 10 and 19 as Int16, Int32 and Int64, else Decimal), varchar2, date and blob.</summary>
    Public NotInheritable Class OracleProviderManifest
        Inherits DbXmlEnabledProviderManifest

        Private Shared ReadOnly ManifestXml As XElement =
            <ProviderManifest Namespace="Oracle" xmlns="http://schemas.microsoft.com/ado/2006/04/edm/providermanifest">
                <Types>
                    <Type Name="number" PrimitiveTypeKind="Decimal">
                        <FacetDescriptions>
                            <Precision Minimum="1" Maximum="38" DefaultValue="38" Constant="false"/>
                            <Scale Minimum="0" Maximum="38" DefaultValue="0" Constant="false"/>
                        </FacetDescriptions>
                    </Type>
                    <Type Name="varchar2" PrimitiveTypeKind="String">
                        <FacetDescriptions>
                            <MaxLength Minimum="1" Maximum="4000" DefaultValue="4000" Constant="false"/>
                            <Unicode DefaultValue="false" Constant="true"/>
                            <FixedLength DefaultValue="false" Constant="true"/>
                        </FacetDescriptions>
                    </Type>
                    <Type Name="date" PrimitiveTypeKind="DateTime">
                        <FacetDescriptions>
                            <Precision DefaultValue="0" Constant="true"/>
                        </FacetDescriptions>
                    </Type>
                    <Type Name="blob" PrimitiveTypeKind="Binary">
                        <FacetDescriptions>
                            <MaxLength DefaultValue="2147483647" Constant="true"/>
                            <FixedLength DefaultValue="false" Constant="true"/>
                        </FacetDescriptions>
                    </Type>
                </Types>
            </ProviderManifest>

        Public Sub New()
            MyBase.New(ManifestXml.CreateReader())
        End Sub

        Protected Overrides Function GetDbInformation(informationType As String) As XmlReader
            ' Every information request throws here. The real provider returns the store schema
            ' definition and mapping that Entity Framework asks for by name.
            Throw New System.Data.Entity.Core.ProviderIncompatibleException("The Oracle stand-in provides no " & informationType & ".")
        End Function

        Private Shared Function Edm(kind As PrimitiveTypeKind) As PrimitiveType
            Return PrimitiveType.GetEdmPrimitiveType(kind)
        End Function

        Private Shared Function FacetValue(t As TypeUsage, name As String) As Object
            Dim f As Facet = Nothing
            If t.Facets.TryGetValue(name, False, f) AndAlso Not f.IsUnbounded AndAlso f.Value IsNot Nothing Then Return f.Value
            Return Nothing
        End Function

        Public Overrides Function GetEdmType(storeType As TypeUsage) As TypeUsage
            Dim name = storeType.EdmType.Name.ToLowerInvariant()
            Dim maxLength = FacetValue(storeType, "MaxLength")
            Select Case name
                Case "number"
                    Dim p = FacetValue(storeType, "Precision"), s = FacetValue(storeType, "Scale")
                    If p IsNot Nothing AndAlso (s Is Nothing OrElse CInt(s) = 0) Then
                        Select Case CInt(p)
                            Case 5 : Return TypeUsage.CreateDefaultTypeUsage(Edm(PrimitiveTypeKind.Int16))
                            Case 10 : Return TypeUsage.CreateDefaultTypeUsage(Edm(PrimitiveTypeKind.Int32))
                            Case 19 : Return TypeUsage.CreateDefaultTypeUsage(Edm(PrimitiveTypeKind.Int64))
                        End Select
                    End If
                    If p Is Nothing Then Return TypeUsage.CreateDecimalTypeUsage(Edm(PrimitiveTypeKind.Decimal))
                    Return TypeUsage.CreateDecimalTypeUsage(Edm(PrimitiveTypeKind.Decimal), CByte(p), CByte(If(s, 0)))
                Case "varchar2"
                    If maxLength Is Nothing Then Return TypeUsage.CreateStringTypeUsage(Edm(PrimitiveTypeKind.String), False, False)
                    Return TypeUsage.CreateStringTypeUsage(Edm(PrimitiveTypeKind.String), False, False, CInt(maxLength))
                Case "date"
                    Return TypeUsage.CreateDateTimeTypeUsage(Edm(PrimitiveTypeKind.DateTime), Nothing)
                Case "blob"
                    Return TypeUsage.CreateBinaryTypeUsage(Edm(PrimitiveTypeKind.Binary), False)
            End Select
            Throw New NotSupportedException("Store type '" & name & "' is not supported.")
        End Function

        ''' <summary>Only Code First asks for this; the program maps through ContextInbound.ssdl.</summary>
        Public Overrides Function GetStoreType(edmType As TypeUsage) As TypeUsage
            Throw New NotSupportedException("The Oracle stand-in maps no EDM type to a store type.")
        End Function

        Public Overrides Function SupportsEscapingLikeArgument(ByRef escapeCharacter As Char) As Boolean
            escapeCharacter = "~"c
            Return True
        End Function

        Public Overrides Function EscapeLikeArgument(argument As String) As String
            Return argument.Replace("~", "~~").Replace("%", "~%").Replace("_", "~_")
        End Function

        Public Overrides Function SupportsInExpression() As Boolean
            Return True
        End Function
    End Class

End Namespace
