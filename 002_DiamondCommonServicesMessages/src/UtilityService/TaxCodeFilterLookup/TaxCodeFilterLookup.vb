Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects

Namespace UtilityService.TaxCodeFilterLookup

#Region "Request Data"

''' <summary>
''' Specific data to this request. Can be any combination of single value properties, object properties, or collections.
''' </summary>
''' <remarks></remarks>
<DataContract()> _
Public Class RequestData
    Inherits RequestDataBase

#Region "Class Data"

#End Region

#Region "Class Properties"

#End Region

End Class

#End Region

#Region "Response Data"

''' <summary>
''' Specific data to this response. Can be any combination of single value properties, object properties, or collections.
''' </summary>
''' <remarks>Add any KnownType attributes (if necessary) here.</remarks>
<DataContract(), KnownType(GetType(TaxCodeFilter))> _
Public Class ResponseData
    Inherits ResponseDataBase

#Region "Class Data"

    ''' <summary>
    ''' List of Tax Code Filters.
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(Name:="Filters", EmitDefaultValue:=False)> _
    Private m_Filters As InsCollection(Of TaxCodeFilter)

#End Region

#Region "Class Properties"

    ''' <summary>
    ''' Gets or sets the list of tax code filters.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property Filters() As InsCollection(Of TaxCodeFilter)
        Get
            ' The request has no members, so every call asks the same thing. This list may come
            ' back Nothing: a Nothing collection is not sent and no hook here fills it in after
            ' deserialization.
            Return (m_Filters)
        End Get
        Set(ByVal value As InsCollection(Of TaxCodeFilter))
            ' Only TaxCodeFilter is registered by KnownType on this class; items of a type derived
            ' from it need their own KnownType entry to serialize.
            m_Filters = value
        End Set
    End Property

#End Region

#Region "DataContract Methods"

    ''' <summary>
    ''' Code for serialization start should go in this method.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <remarks></remarks>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    End Sub

    ''' <summary>
    ''' Code for serialization completion should go in this method.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <remarks></remarks>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub

    ''' <summary>
    ''' Code for post deserialization should go in this method.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <remarks></remarks>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub

#End Region

End Class

#End Region

#Region "Request"

''' <summary>
''' Do not change anything in this class.
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="TaxCodeFilterLookup.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)

#Region "Class Constructor"

    ''' <summary>
    ''' Do not add anything to this constructor.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
    End Sub

#End Region

End Class

#End Region

#Region "Response"

''' <summary>
''' Do not change anything in this class.
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="TaxCodeFilterLookup.Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)

#Region "Class Constructor"

    ''' <summary>
    ''' Do not add anything to this constructor.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
    End Sub

#End Region

End Class

#End Region
End Namespace
