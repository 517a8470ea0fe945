' Defines the messages for looking up coverage type data for one feature. The request identifies
' the feature by claim control id, claimant number and feature number. The response returns three
' Int32 codes: person, claimant type and relationship type. The response also declares
' serialization callbacks, which the serializer invokes before writing, after writing and after
' reading.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.GetCoverageTypeData

    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' Zero ids are omitted from the message because EmitDefaultValue is off, and they read
        ''' back as 0.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Int32

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Int32

        <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)>
        Private m_FeatureNum As Int32

#Region "Public Properties"

        Public Property ClaimControlId As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Int32)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimantNum As Int32
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Int32)
                m_ClaimantNum = value
            End Set
        End Property

        Public Property FeatureNum As Int32
            Get
                Return m_FeatureNum
            End Get
            Set(value As Int32)
                m_FeatureNum = value
            End Set
        End Property

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' The three response values are plain Int32 codes. A 0 is not written and a missing
        ''' element yields 0, so to a receiver 0 and absent are the same.
        ''' </summary>
        <DataMember(Name:="Person", EmitDefaultValue:=False)>
        Private m_Person As Int32

        <DataMember(Name:="ClaimantType", EmitDefaultValue:=False)>
        Private m_ClaimantType As Int32

        <DataMember(Name:="RelationshipType", EmitDefaultValue:=False)>
        Private m_RelationshipType As Int32

#Region "Public Properties"

        Public Property Person As Int32
            Get
                Return m_Person
            End Get
            Set(value As Int32)
                m_Person = value
            End Set
        End Property

        Public Property ClaimantType As Int32
            Get
                Return m_ClaimantType
            End Get
            Set(value As Int32)
                m_ClaimantType = value
            End Set
        End Property

        Public Property RelationshipType As Int32
            Get
                Return m_RelationshipType
            End Get
            Set(value As Int32)
                m_RelationshipType = value
            End Set
        End Property

#End Region

#Region "Serialization Methods"

        ''' <summary>
        ''' Each callback body is empty, so the class serializes as it would without them. Every
        ''' field is a value type, so no swapping between null and empty strings is needed here.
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

#End Region

    End Class

    <MessageContract(WrapperName:="GetCoverageTypeData.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetCoverageTypeData.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
