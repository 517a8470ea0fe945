' Defines the request and response messages for the CoverageDeleteWarning operation. The request
' carries a LOB object, two edit collections (one of coverages, one of scheduled coverages), a
' delete flag, a version id and a debug id flag. The response returns the LOB and both collections
' under the same wire names, plus a DeleteValidation result. A caller fills RequestData, sends it
' inside Request, and reads ResponseData out of Response; the generic base classes pair each
' message contract with its data contract. Every data member is named explicitly and is left out
' of the message while it holds its type's default.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.CoverageDeleteWarning
    ''' <summary>
    ''' KnownType registers LOB, Coverage and ScheduledCoverage with the data contract serializer,
    ''' so instances of those types can be written and read wherever this contract's members refer
    ''' to them.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Policy.LOB))>
    <KnownType(GetType(Diamond.Common.Objects.Coverage))>
    <KnownType(GetType(Diamond.Common.Objects.Policy.ScheduledCoverage))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Private Data"
        ''' <summary>
        ''' The explicit Name fixes the wire element, so renaming the field or property leaves the
        ''' message format unchanged. EmitDefaultValue False drops the element when the field is
        ''' Nothing, and the receiver then reads Nothing.
        ''' </summary>
        <DataMember(Name:="LobData", EmitDefaultValue:=False)>
        Private m_LobData As Diamond.Common.Objects.Policy.LOB

        ''' <summary>
        ''' The element is omitted only when the collection is Nothing; an empty collection is still
        ''' written and arrives empty.
        ''' </summary>
        <DataMember(Name:="EditCollection", EmitDefaultValue:=False)>
        Private m_EditCollection As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Coverage)

        ''' <summary>
        ''' Follows the same omission rule as EditCollection: Nothing is left out, while an empty
        ''' collection is sent.
        ''' </summary>
        <DataMember(Name:="EditScheduledCollection", EmitDefaultValue:=False)>
        Private m_EditScheduledCollection As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.ScheduledCoverage)

        ''' <summary>
        ''' False is the default and is not emitted, so the receiver reads False both when the
        ''' sender set False and when it never set the flag.
        ''' </summary>
        <DataMember(Name:="IsDeleteCoverage", EmitDefaultValue:=False)>
        Private m_IsDeleteCoverage As Boolean

        ''' <summary>
        ''' A VersionId of 0 is left out of the message and reads back as 0, so an explicit 0 cannot
        ''' be told apart from an unset id.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer

        ''' <summary>
        ''' Like IsDeleteCoverage, this flag reaches the wire only when it is True.
        ''' </summary>
        <DataMember(Name:="IsDebugIdMode", EmitDefaultValue:=False)>
        Private m_IsDebugIdMode As Boolean
#End Region 'Private Data

#Region "Public Properties"
        Public Property LobData() As Diamond.Common.Objects.Policy.LOB
            Get
                Return m_LobData
            End Get
            Set(ByVal value As Diamond.Common.Objects.Policy.LOB)
                m_LobData = value
            End Set
        End Property

        Public Property EditCollection() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Coverage)
            Get
                Return m_EditCollection
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Coverage))
                m_EditCollection = value
            End Set
        End Property

        Public Property EditScheduledCollection() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.ScheduledCoverage)
            Get
                Return m_EditScheduledCollection
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.ScheduledCoverage))
                m_EditScheduledCollection = value
            End Set
        End Property

		Public Property IsDeleteCoverage() As Boolean
            Get
				Return m_IsDeleteCoverage
            End Get
			Set(ByVal value As Boolean)
				m_IsDeleteCoverage = value
            End Set
		End Property

		Public Property VersionId() As Integer
			Get
				Return m_VersionId
			End Get
			Set(value As Integer)
				m_VersionId = value
			End Set
		End Property

		Public Property IsDebugIdMode() As Boolean
			Get
				Return m_IsDebugIdMode
			End Get
			Set(value As Boolean)
				m_IsDebugIdMode = value
			End Set
		End Property

#End Region 'Public Properties

#Region "Serialization Methods"
        ''' <summary>
        ''' These callbacks run before writing, after writing and after reading this object. Their
        ''' bodies are empty, so no field is adjusted at any of those points and the attributes
        ''' alone decide what is sent.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
#End Region 'Serialization Methods
    End Class

    ''' <summary>
    ''' Uses the same wire names as RequestData for LobData, EditCollection and
    ''' EditScheduledCollection, so those three travel back in the same shape they were sent.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Policy.LOB))>
    <KnownType(GetType(Diamond.Common.Objects.Coverage))>
    <KnownType(GetType(Diamond.Common.Objects.Policy.ScheduledCoverage))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Private Data"
        <DataMember(Name:="LobData", EmitDefaultValue:=False)>
        Private m_LobData As Diamond.Common.Objects.Policy.LOB

        <DataMember(Name:="EditCollection", EmitDefaultValue:=False)>
        Private m_EditCollection As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Coverage)

        <DataMember(Name:="EditScheduledCollection", EmitDefaultValue:=False)>
        Private m_EditScheduledCollection As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.ScheduledCoverage)

        ''' <summary>
        ''' Validation result for the delete. It is omitted when Nothing, so a reader of the
        ''' response must allow for DeleteValidation being Nothing.
        ''' </summary>
        <DataMember(Name:="DeleteValidation", EmitDefaultValue:=False)>
        Private m_DeleteValidation As Diamond.Common.Objects.DiamondValidation
#End Region 'Private Data

#Region "Public Properties"
        Public Property LobData() As Diamond.Common.Objects.Policy.LOB
            Get
                Return m_LobData
            End Get
            Set(ByVal value As Diamond.Common.Objects.Policy.LOB)
                m_LobData = value
            End Set
        End Property

        Public Property EditCollection() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Coverage)
            Get
                Return m_EditCollection
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Coverage))
                m_EditCollection = value
            End Set
        End Property

        Public Property EditScheduledCollection() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.ScheduledCoverage)
            Get
                Return m_EditScheduledCollection
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.ScheduledCoverage))
                m_EditScheduledCollection = value
            End Set
        End Property

		Public Property DeleteValidation() As Diamond.Common.Objects.DiamondValidation
			Get
				Return m_DeleteValidation
			End Get
			Set(ByVal value As Diamond.Common.Objects.DiamondValidation)
				m_DeleteValidation = value
			End Set
		End Property
#End Region 'Public Properties

#Region "Serialization Methods"
        ''' <summary>
        ''' Empty serialization hooks, matching those on RequestData.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
#End Region 'Serialization Methods
    End Class

    ''' <summary>
    ''' WrapperName sets the SOAP body wrapper element for this message, and changing it changes the
    ''' wire contract. The generic base ties the message to this namespace's RequestData.
    ''' </summary>
    <MessageContract(WrapperName:="CoverageDeleteWarning.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' Response counterpart, which wraps ResponseData under its own wrapper name.
    ''' </summary>
    <MessageContract(WrapperName:="CoverageDeleteWarning.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
