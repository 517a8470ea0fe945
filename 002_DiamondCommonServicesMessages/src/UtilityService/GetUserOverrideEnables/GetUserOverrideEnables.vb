Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.GeoCode

Namespace UtilityService.GetUserOverrideEnables
''' <summary>
''' Gets list of override enable sitcodes.
''' </summary>
''' <remarks></remarks>

#Region "Request Data"

''' <summary>
''' Specific data to this request. Can be any combination of single value properties, object properties, or collections.
''' </summary>
''' <remarks></remarks>
<DataContract()> _
Public Class RequestData
    Inherits RequestDataBase

#Region "Class Data"

    ''' <summary>
    ''' Gets or sets the state ID.
    ''' Can be an integer token or value.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
    Private m_StateId As Integer

#End Region

#Region "Class Properties"

    ''' <summary>
    ''' Gets or sets the state ID.
    ''' Can be an integer token or value.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property StateId() As Integer
        Get
            ' With EmitDefaultValue off, a StateId of 0 is left out of the message and the
            ' receiver reads the Integer default, so 0 arrives as 0 either way and no other value
            ' can mean "not given".
            Return (m_StateId)
        End Get
        Set(ByVal value As Integer)
            ' The wire name comes from the DataMember Name "StateId" on the field, not from this
            ' property, so renaming the field or property leaves the contract as it is, but
            ' changing that Name breaks existing callers.
            m_StateId = value
        End Set
    End Property

#End Region

End Class

#End Region

#Region "Response Data"

''' <summary>
''' Specific data to this response. Can be any combination of single value properties, object properties, or collections.
''' </summary>
''' <remarks>Add any KnownType attributes (if necessary) here.</remarks>
<DataContract(), KnownType(GetType(UserOverrideEnable))> _
Public Class ResponseData
    Inherits ResponseDataBase

#Region "Class Data"

    ''' <summary>
    ''' Gets or sets a list of override enable sitcodes.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    <DataMember(Name:="UserOverrideEnables", EmitDefaultValue:=False)> _
    Private m_UserOverrideEnables As InsCollection(Of UserOverrideEnable)

#End Region

#Region "Class Properties"

    ''' <summary>
    ''' Gets or sets a list of override enable sitcodes.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property UserOverrideEnables() As InsCollection(Of UserOverrideEnable)
        Get
            ' May return Nothing: a Nothing collection is left out of the message and no hook here
            ' creates one after deserialization, so check before iterating. An empty collection is
            ' still sent and arrives empty.
            Return (m_UserOverrideEnables)
        End Get
        Set(ByVal value As InsCollection(Of UserOverrideEnable))
            ' Only UserOverrideEnable is registered by KnownType on this class; putting items of a
            ' type derived from it in the collection needs its own KnownType entry or
            ' serialization fails.
            m_UserOverrideEnables = value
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
<MessageContract(WrapperName:="GetUserOverrideEnables.Request")> _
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
<MessageContract(WrapperName:="GetUserOverrideEnables.Response")> _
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
