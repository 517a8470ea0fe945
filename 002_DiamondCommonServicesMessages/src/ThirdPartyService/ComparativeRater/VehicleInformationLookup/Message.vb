' Carries a vehicle lookup request (originator, lookup source, lookup type, year, make, model,
' VIN, serial number, policy identifiers and an effective date) and returns a single Result
' string. RequestData and ResponseData are the serialized bodies, wrapped by the Request and
' Response message contracts. The request's five string fields follow a paired rule: blanks are
' dropped before writing, restored to String.Empty after writing, and missing ones read back as
' String.Empty. Defaults set in constructors reach only objects built in code, since the
' serializer skips constructors, so OnDeserializedMethod supplies the PolicyImageNum fallback
' itself.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Vin
Imports Diamond.Common.Enums.VehicleInfoLookupType

Namespace ThirdPartyService.ComparativeRater.VehicleInformationLookup

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="Originator", EmitDefaultValue:=False)>
        Private m_Originator As String

        ''' <summary>
        ''' Written even at its default because EmitDefaultValue is True, so the receiver always
        ''' gets an explicit source instead of depending on the constructor default, which a
        ''' deserialized object never receives.
        ''' </summary>
        <DataMember(Name:="LookupSource", EmitDefaultValue:=True)>
        Private m_LookupSource As VehicleInfoLookupType

        ''' <summary>
        ''' Unlike LookupSource, this is left out when it holds the enum's zero value; the receiver
        ''' then has that same zero value as the field default.
        ''' </summary>
        <DataMember(Name:="Type", EmitDefaultValue:=False)>
        Private m_Type As MakeModelLookupType

        ''' <summary>
        ''' Integer members with EmitDefaultValue False are left out at 0, so 0 and "not given" look
        ''' the same to the receiver; the same holds for VersionId and PolicyId.
        ''' </summary>
        <DataMember(Name:="Year", EmitDefaultValue:=False)>
        Private m_Year As Integer

        <DataMember(Name:="Make", EmitDefaultValue:=False)>
        Private m_Make As String

        <DataMember(Name:="Model", EmitDefaultValue:=False)>
        Private m_Model As String

        <DataMember(Name:="Vin", EmitDefaultValue:=False)>
        Private m_Vin As String

        <DataMember(Name:="SerialNumber", EmitDefaultValue:=False)>
        Private m_SerialNumber As String

        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        ''' <summary>
        ''' Reference-typed, so omitted when Nothing; the Request constructor assigns 0 to it, and
        ''' OnDeserializedMethod assigns 0 when it arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Objects.IdValue

        ''' <summary>
        ''' Also omitted when Nothing and, unlike PolicyImageNum, given no fallback on
        ''' deserialization, so readers must allow Nothing.
        ''' </summary>
        <DataMember(Name:="TEffDate", EmitDefaultValue:=False)>
        Private m_TEffDate As Objects.InsDateTime

        ''' <summary>
        ''' Sets the default source through the property; a received object skips this constructor
        ''' and takes LookupSource from the message, which always carries it.
        ''' </summary>
        Public Sub New()
            LookupSource = VehicleInfoLookupType.DataSource
        End Sub

        Public Property Originator As String
            Get
                Return m_Originator
            End Get
            Set(value As String)
                m_Originator = value
            End Set
        End Property

        Public Property LookupSource As VehicleInfoLookupType
            Get
                Return m_LookupSource
            End Get
            Set(value As VehicleInfoLookupType)
                m_LookupSource = value
            End Set
        End Property

        Public Property Type As MakeModelLookupType
            Get
                Return m_Type
            End Get
            Set(value As MakeModelLookupType)
                m_Type = value
            End Set
        End Property

        Public Property Year As Integer
            Get
                Return m_Year
            End Get
            Set(value As Integer)
                m_Year = value
            End Set
        End Property

        Public Property Make As String
            Get
                Return m_Make
            End Get
            Set(value As String)
                m_Make = value
            End Set
        End Property

        Public Property Model As String
            Get
                Return m_Model
            End Get
            Set(value As String)
                m_Model = value
            End Set
        End Property

        Public Property Vin As String
            Get
                Return m_Vin
            End Get
            Set(value As String)
                m_Vin = value
            End Set
        End Property

        Public Property SerialNumber As String
            Get
                Return m_SerialNumber
            End Get
            Set(value As String)
                m_SerialNumber = value
            End Set
        End Property

        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                m_VersionId = value
            End Set
        End Property

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum As Objects.IdValue
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Objects.IdValue)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Property TEffDate As Objects.InsDateTime
            Get
                Return m_TEffDate
            End Get
            Set(value As Objects.InsDateTime)
                m_TEffDate = value
            End Set
        End Property

        ''' <summary>
        ''' Any of the five string fields that is blank or whitespace becomes Nothing and is left
        ''' out of the output, e.g. Make = " " sends no Make element.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Originator) Then m_Originator = Nothing
            If String.IsNullOrWhiteSpace(m_Make) Then m_Make = Nothing
            If String.IsNullOrWhiteSpace(m_Model) Then m_Model = Nothing
            If String.IsNullOrWhiteSpace(m_Vin) Then m_Vin = Nothing
            If String.IsNullOrWhiteSpace(m_SerialNumber) Then m_SerialNumber = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing to undo the Nothing step, leaving String.Empty in each of the five
        ''' fields; an original whitespace value is not restored.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Originator Is Nothing Then m_Originator = String.Empty
            If m_Make Is Nothing Then m_Make = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_Vin Is Nothing Then m_Vin = String.Empty
            If m_SerialNumber Is Nothing Then m_SerialNumber = String.Empty
        End Sub

        ''' <summary>
        ''' Missing string elements arrive as Nothing and become String.Empty; a missing
        ''' PolicyImageNum becomes 0, matching what the Request constructor gives requests built in
        ''' code.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Originator Is Nothing Then m_Originator = String.Empty
            If m_Make Is Nothing Then m_Make = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_Vin Is Nothing Then m_Vin = String.Empty
            If m_SerialNumber Is Nothing Then m_SerialNumber = String.Empty
            If m_PolicyImageNum Is Nothing Then m_PolicyImageNum = 0
        End Sub
    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Result", EmitDefaultValue:=False)>
        Private m_Result As String

        Public Property Result As String
            Get
                Return m_Result
            End Get
            Set(value As String)
                m_Result = value
            End Set
        End Property

        ''' <summary>
        ''' ResponseData applies the same three-step blank handling to its only field, Result.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Result) Then m_Result = Nothing
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Result Is Nothing Then m_Result = String.Empty
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Result Is Nothing Then m_Result = String.Empty
        End Sub

    End Class

    <MessageContract(WrapperName:="VehicleInformationLookup_Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
            ' RequestData is dereferenced right after the base constructor, so the base must
            ' already have created it; requests built in code thus start with PolicyImageNum at 0.
            Me.RequestData.PolicyImageNum = 0
        End Sub

    End Class

    <MessageContract(WrapperName:="VehicleInformationLookup_Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
