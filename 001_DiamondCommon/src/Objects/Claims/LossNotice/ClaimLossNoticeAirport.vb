' Defines the loss-notice airport record together with its additional-interest and appraisal
' classes. LnAirport extends Airport with the claim loss-notice keys, a status code, a claim payee
' id, an additional-interest collection created on first read, and an Xactware appraisal estimate.
' LnAirportAI carries the airport number and its own interest number, and LnAirportAppraisal adds
' only storage attributes to LnAppraisal. LnAirport follows the aircraft record's pattern: the
' same interface members, empty serialization callbacks and lazy IdValue getters.
Imports System.Runtime.Serialization
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Objects.ThirdParty

Namespace Objects.Claims.LossNotice

    ''' <summary>
    ''' This class represents a claim airport object.
    ''' </summary>
    <Serializable>
    <DataContract(Name:="ClaimLossNoticeAirport", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimLnAirport", "", "claimlnmaster_id", "claimlnimage_num", "claimlnairport_num")>
    <DataFieldMissing("LnAIs", "Location")>
    <KnownType(GetType(LnAirportAI))>
    <KnownType(GetType(XactwareAppraisalEstimate))>
    Public Class LnAirport
        Inherits Airport
        Implements IStatusCode, IPDetObjWithUnitNum

#Region "Class Level Variables"
        ''' <summary>
        ''' IdValue key with a lazy getter: reading ClaimLnMasterId while the field is Nothing
        ''' stores a new IdValue. That value is then serialized, because it is no longer the
        ''' default.
        ''' </summary>
        <DataField("claimlnmaster_id")>
        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Protected m_ClaimLnMasterId As IdValue

        <DataField("claimlnimage_num")>
        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnImageNum As Int32

        ''' <summary>
        ''' Exposed only as UnitNum. Its setter calls SetFieldValue under the name
        ''' ClaimLnAirportNum, while the other setters in this class assign their fields directly.
        ''' </summary>
        <DataField("claimLnAirport_num")>
        <DataMember(Name:="ClaimLnAirportNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnAirportNum As IdValue

        <DataField("detailstatuscode_id")>
        <DataMember(Name:="DetailStatusCodeId", EmitDefaultValue:=False)>
        Protected m_DetailStatusCodeId As Int32

        ''' <summary>
        ''' Payee id with no lazy default. Zero means unset and is omitted from the contract because
        ''' EmitDefaultValue is False.
        ''' </summary>
        <DataField("claimpayee_id")>
        <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeId As Int32

        ''' <summary>
        ''' DataMember only, with no DataField. Unlike the collection and the IdValue keys, its
        ''' getter creates no default, so it can return Nothing.
        ''' </summary>
        <DataMember(Name:="XactwareAppraisalEstimate", EmitDefaultValue:=False)>
        Protected m_XactwareAppraisalEstimate As XactwareAppraisalEstimate

#End Region

#Region "Other Properties"
        Public Property ClaimLnMasterId As IdValue
            Get
                If m_ClaimLnMasterId Is Nothing Then m_ClaimLnMasterId = New IdValue
                Return m_ClaimLnMasterId
            End Get
            Set(ByVal Value As IdValue)
                m_ClaimLnMasterId = Value
            End Set
        End Property

        Public Property ClaimLnImageNum As Int32
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(ByVal Value As Int32)
                m_ClaimLnImageNum = Value
            End Set
        End Property

        Public Property UnitNum As IdValue Implements IPDetObjWithUnitNum.UnitNum
            Get
                If m_ClaimLnAirportNum Is Nothing Then m_ClaimLnAirportNum = New IdValue
                Return m_ClaimLnAirportNum
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_ClaimLnAirportNum, Value, "ClaimLnAirportNum")
            End Set
        End Property

        Public Property StatusCode As Int32 Implements IStatusCode.StatusCode
            Get
                Return m_DetailStatusCodeId
            End Get
            Set(ByVal Value As Int32)
                m_DetailStatusCodeId = Value
            End Set
        End Property

        Public Property ClaimPayeeId As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimPayeeId = Value
            End Set
        End Property

        ''' <summary>
        ''' Shadows hides any inherited LnAIs, so code holding the object as an Airport does not
        ''' reach this collection. The getter here creates an empty typed collection on first read.
        ''' </summary>
        <DataMember(Name:="LnAIs", EmitDefaultValue:=False)>
        Protected m_LnAIs As InsCollection(Of LnAirportAI)
        Public Shadows Property LnAIs As InsCollection(Of LnAirportAI)
            Get
                If m_LnAIs Is Nothing Then m_LnAIs = New InsCollection(Of LnAirportAI)
                Return m_LnAIs
            End Get
            Set(value As InsCollection(Of LnAirportAI))
                m_LnAIs = value
            End Set
        End Property

        Public Property XactwareAppraisalEstimate As XactwareAppraisalEstimate
            Get
                Return m_XactwareAppraisalEstimate
            End Get
            Set(value As XactwareAppraisalEstimate)
                m_XactwareAppraisalEstimate = value
            End Set
        End Property
#End Region

#Region "OnSerializing Events"

        ''' <summary>
        ''' Callbacks are empty, so fields are written and read unchanged, and nothing fills in
        ''' defaults after deserializing.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

#Region "Interface Member Definition"

        ''' <summary>
        ''' Stored separately from StatusCode, which uses m_DetailStatusCodeId. These three
        ''' auto-properties have no DataMember, so the data contract omits them.
        ''' </summary>
        Public Property DetailStatusCode As Integer Implements IPDetObjWithUnitNum.DetailStatusCode

        Public Property PolicyId As Integer Implements IPDetObjWithUnitNum.PolicyId

        Public Property PolicyImageNum As Integer Implements IPDetObjWithUnitNum.PolicyImageNum

        ''' <summary>
        ''' Empty parent names and a SetParentNums with no body mean any parent numbers passed in
        ''' are discarded.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return String.Empty
        End Function

        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return String.Empty
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Additional interest on a loss-notice airport. The DataTable adds claimLnAirportai_num to the
    ''' airport columns, and Entity names its name, address, phone and email link tables.
    ''' </summary>
    <Serializable>
    <DataTable("connection_company", "ClaimLnAirportAI", "", "claimlnmaster_id", "claimlnimage_num", "claimlnairport_num", "claimLnAirportai_num")>
    <Entity("ClaimLnAirportAINameLink", "ClaimLnAirportAIAddressLink", "ClaimLnAirportAIPhoneLink", "ClaimLnAirportAIEmailLink")>
    <DataContract(Name:="ClaimLossNoticeAirportAdditionalInterest", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class LnAirportAI
        Inherits LnAI

#Region "Class Level Variables"
        ''' <summary>
        ''' Int32 copy of the airport number, where LnAirport keeps it as an IdValue. Both setters
        ''' in this class assign directly.
        ''' </summary>
        <DataField("claimLnAirport_num")>
        <DataMember(Name:="ClaimLnAirportNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnAirportNum As Int32

        <DataField("claimLnAirportai_num")>
        <DataMember(Name:="ClaimLnAirportAINum", EmitDefaultValue:=False)>
        Protected m_ClaimLnAirportAINum As Int32
#End Region

#Region "Other Properties"
        Public Property ClaimLnAirportNum As Int32
            Get
                Return m_ClaimLnAirportNum
            End Get
            Set(ByVal Value As Int32)
                m_ClaimLnAirportNum = Value
            End Set
        End Property

        Public Property ClaimLnAirportAINum As Int32
            Get
                Return m_ClaimLnAirportAINum
            End Get
            Set(ByVal Value As Int32)
                m_ClaimLnAirportAINum = Value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Has no members of its own; everything comes from LnAppraisal. The attributes point it at
    ''' ClaimLnAppraisal on Connection_Diamond, with claimlnairport_num among its columns.
    ''' </summary>
    <Serializable>
    <DataTable("Connection_Diamond", "ClaimLnAppraisal", "", "claimlnmaster_id", "claimlnimage_num", "claimlnairport_num")>
    <DataContract(Name:="ClaimLossNoticeAirportAppraisal", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class LnAirportAppraisal
        Inherits LnAppraisal


    End Class
End Namespace
