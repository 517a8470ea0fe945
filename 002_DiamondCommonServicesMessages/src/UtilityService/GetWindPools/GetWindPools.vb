Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.GeoCode

Namespace UtilityService.GetWindPools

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
<DataContract(), KnownType(GetType(WindPool))> _
Public Class ResponseData
    Inherits ResponseDataBase

#Region "Class Data"

    ''' <summary>
    ''' Returns the enterprise list of wind pool values. 
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(Name:="WindPools", EmitDefaultValue:=False)> _
    Private m_WindPools As InsCollection(Of WindPool)

#End Region

#Region "Class Properties"

    ''' <summary>
    ''' Returns the enterprise list of wind pool values. 
    ''' </summary>
    ''' <remarks></remarks>
    Public Property WindPools() As InsCollection(Of WindPool)
        Get
            ' No hook here replaces a missing list, so a response sent with WindPools left as
            ' Nothing arrives with Nothing, not an empty collection; callers must check before
            ' iterating.
            Return (m_WindPools)
        End Get
        Set(ByVal value As InsCollection(Of WindPool))
            ' Items must be WindPool, the type registered by KnownType on this class; a derived
            ' type would need its own KnownType entry to serialize.
            m_WindPools = value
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
<MessageContract(WrapperName:="GetWindPools.Request")> _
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
<MessageContract(WrapperName:="GetWindPools.Response")> _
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
