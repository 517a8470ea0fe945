' Defines the loss-notice aircraft record and the child records tied to it: additional interests,
' an appraisal, an operator and an owner. LnAircraft extends Aircraft with the claim loss-notice
' keys (master id, image number, aircraft number), a status code, and owner and operator name and
' address ids. It also holds typed owner and operator objects and an additional-interest
' collection, all created by their getters on first read. Each child class lists
' claimlnaircraft_num among its DataTable columns, the same column that LnAircraft holds as
' UnitNum. Every class is a data contract in one namespace, and the DataTable and DataField
' attributes map its fields to columns.
Imports System.Runtime.Serialization
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Claims.LossNotice

    ''' <summary>
    ''' This class represents a claim aircraft object.
    ''' </summary>
    <Serializable>
    <DataContract(Name:="ClaimLossNoticeAircraft", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimLnAircraft", "", "claimlnmaster_id", "claimlnimage_num", "claimlnaircraft_num")>
    <DataFieldMissing("LnAircraftOwner", "LnAircraftOperator", "LnAIs")>
    <KnownType(GetType(LnAircraftAI))>
    Public Class LnAircraft
        Inherits Aircraft
        Implements IStatusCode, IPDetObjWithUnitNum

#Region "Class Level Variables"
        ''' <summary>
        ''' Held as an IdValue rather than an Int32. The ClaimLnMasterId getter replaces Nothing
        ''' with a new IdValue, so readers of the property never see Nothing.
        ''' </summary>
        <DataField("claimlnmaster_id")>
        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Protected m_ClaimLnMasterId As IdValue

        ''' <summary>
        ''' Plain Int32 with no lazy default. Zero is the unset value, and because EmitDefaultValue
        ''' is False it is left out of the serialized contract.
        ''' </summary>
        <DataField("claimlnimage_num")>
        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnImageNum As Int32

        ''' <summary>
        ''' Exposed only through UnitNum, which is how callers using IPDetObjWithUnitNum read this
        ''' record's aircraft number.
        ''' </summary>
        <DataField("claimlnAircraft_num")>
        <DataMember(Name:="ClaimLnAircraftNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnAircraftNum As IdValue

        ''' <summary>
        ''' Backs StatusCode for IStatusCode. It is a different store from the DetailStatusCode
        ''' auto-property further down, so setting one leaves the other unchanged.
        ''' </summary>
        <DataField("detailstatuscode_id")>
        <DataMember(Name:="DetailStatusCodeId", EmitDefaultValue:=False)>
        Protected m_DetailStatusCodeId As Int32

        ''' <summary>
        ''' The four owner and operator id setters call SetFieldValue with the property name. The
        ''' master id, image number and status code setters assign their fields directly.
        ''' </summary>
        <DataField("owner_name_id")>
        <DataMember(Name:="OwnerNameId", EmitDefaultValue:=False)>
        Protected m_OwnerNameId As Integer

        <DataField("owner_address_id")>
        <DataMember(Name:="OwnerAddressId", EmitDefaultValue:=False)>
        Protected m_OwnerAddressId As Integer

        <DataField("operator_name_id")>
        <DataMember(Name:="OperatorNameId", EmitDefaultValue:=False)>
        Protected m_OperatorNameId As Integer

        <DataField("operator_address_id")>
        <DataMember(Name:="OperatorAddressId", EmitDefaultValue:=False)>
        Protected m_OperatorAddressId As Integer

        ''' <summary>
        ''' The owner, the operator and the LnAIs collection carry DataMember but no DataField, and
        ''' they are the names listed in DataFieldMissing on the class.
        ''' </summary>
        <DataMember(Name:="LnAircraftOwner", EmitDefaultValue:=False)>
        Protected m_LnAircraftOwner As LnAircraftOwner

        <DataMember(Name:="LnAircraftOperator", EmitDefaultValue:=False)>
        Protected m_LnAircraftOperator As LnAircraftOperator
#End Region

#Region "Other Properties"
        ''' <summary>
        ''' Lazy getter: reading a Nothing field stores a new IdValue. After any read the field is
        ''' non-null, so EmitDefaultValue False no longer keeps it out of the serialized output.
        ''' </summary>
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

        ''' <summary>
        ''' Maps the interface's UnitNum onto m_ClaimLnAircraftNum. The getter creates an IdValue on
        ''' first read, and the setter calls SetFieldValue under the name ClaimLnAircraftNum rather
        ''' than UnitNum.
        ''' </summary>
        Public Property UnitNum As IdValue Implements IPDetObjWithUnitNum.UnitNum
            Get
                If m_ClaimLnAircraftNum Is Nothing Then m_ClaimLnAircraftNum = New IdValue
                Return m_ClaimLnAircraftNum
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_ClaimLnAircraftNum, Value, "ClaimLnAircraftNum")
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

        Public Property OwnerNameId As Integer
            Get
                Return m_OwnerNameId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_OwnerNameId, Value, "OwnerNameId")
            End Set
        End Property

        Public Property OwnerAddressId As Integer
            Get
                Return m_OwnerAddressId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_OwnerAddressId, Value, "OwnerAddressId")
            End Set
        End Property

        Public Property OperatorNameId As Integer
            Get
                Return m_OperatorNameId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_OperatorNameId, Value, "OperatorNameId")
            End Set
        End Property

        Public Property OperatorAddressId As Integer
            Get
                Return m_OperatorAddressId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_OperatorAddressId, Value, "OperatorAddressId")
            End Set
        End Property

        ''' <summary>
        ''' Returns a new empty LnAircraftOwner when none is set, so callers can fill in owner
        ''' fields without a null check. Assigning Nothing is allowed, and the next read replaces it
        ''' with a fresh owner.
        ''' </summary>
        Public Property LnAircraftOwner As LnAircraftOwner
            Get
                If m_LnAircraftOwner Is Nothing Then m_LnAircraftOwner = New LnAircraftOwner
                Return m_LnAircraftOwner
            End Get
            Set(ByVal Value As LnAircraftOwner)
                m_LnAircraftOwner = Value
            End Set
        End Property

        ''' <summary>
        ''' Same lazy creation as LnAircraftOwner, applied to the operator.
        ''' </summary>
        Public Property LnAircraftOperator As LnAircraftOperator
            Get
                If m_LnAircraftOperator Is Nothing Then m_LnAircraftOperator = New LnAircraftOperator
                Return m_LnAircraftOperator
            End Get
            Set(ByVal Value As LnAircraftOperator)
                m_LnAircraftOperator = Value
            End Set
        End Property

        ''' <summary>
        ''' Typed as LnAircraftAI, so the collection holds only aircraft additional interests; the
        ''' field and its property are declared together here.
        ''' </summary>
        <DataMember(Name:="LnAIs", EmitDefaultValue:=False)>
        Protected m_LnAIs As InsCollection(Of LnAircraftAI)
        ''' <summary>
        ''' Shadows hides any inherited member named LnAIs, so code holding this object through an
        ''' Aircraft reference does not reach this collection. The getter creates an empty
        ''' collection on first read.
        ''' </summary>
        Public Shadows Property LnAIs As InsCollection(Of LnAircraftAI)
            Get
                If m_LnAIs Is Nothing Then m_LnAIs = New InsCollection(Of LnAircraftAI)
                Return m_LnAIs
            End Get
            Set(value As InsCollection(Of LnAircraftAI))
                m_LnAIs = value
            End Set
        End Property
#End Region

#Region "OnSerializing Events"

        ''' <summary>
        ''' The three serialization callbacks have empty bodies, so the contract is written and read
        ''' with fields exactly as stored. Members missing from the input stay Nothing until a lazy
        ''' getter runs.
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
        ''' DetailStatusCode, PolicyId and PolicyImageNum are auto-properties with no DataMember or
        ''' DataField, so the data contract leaves them out.
        ''' </summary>
        Public Property DetailStatusCode As Integer Implements IPDetObjWithUnitNum.DetailStatusCode

        Public Property PolicyId As Integer Implements IPDetObjWithUnitNum.PolicyId

        Public Property PolicyImageNum As Integer Implements IPDetObjWithUnitNum.PolicyImageNum

        ''' <summary>
        ''' Both parent-name functions return String.Empty and SetParentNums has an empty body. This
        ''' record therefore supplies no parent unit field and discards any parent numbers passed to
        ''' it.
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
    ''' Additional interest on a loss-notice aircraft, with its other behaviour inherited from LnAI.
    ''' Its DataTable adds claimlnAircraftai_num to the aircraft columns, and Entity names the name,
    ''' address, phone and email link tables.
    ''' </summary>
    <Serializable>
    <DataTable("connection_company", "ClaimLnAircraftAI", "", "claimlnmaster_id", "claimlnimage_num", "claimlnaircraft_num", "claimlnAircraftai_num")>
    <Entity("ClaimLnAircraftAINameLink", "ClaimLnAircraftAIAddressLink", "ClaimLnAircraftAIPhoneLink", "ClaimLnAircraftAIEmailLink")>
    <DataContract(Name:="ClaimLossNoticeAircraftAdditionalInterest", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class LnAircraftAI
        Inherits LnAI

#Region "Class Level Variables"
        ''' <summary>
        ''' Int32 here, while LnAircraft holds the same column as an IdValue. Both number setters in
        ''' this class assign directly, without SetFieldValue.
        ''' </summary>
        <DataField("claimlnAircraft_num")>
        <DataMember(Name:="ClaimLnAircraftNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnAircraftNum As Int32

        ''' <summary>
        ''' Numbers this interest within its aircraft; zero when unset, and then omitted from the
        ''' contract.
        ''' </summary>
        <DataField("claimlnAircraftai_num")>
        <DataMember(Name:="ClaimLnAircraftAINum", EmitDefaultValue:=False)>
        Protected m_ClaimLnAircraftAINum As Int32
#End Region

#Region "Other Properties"
        Public Property ClaimLnAircraftNum As Int32
            Get
                Return m_ClaimLnAircraftNum
            End Get
            Set(ByVal Value As Int32)
                m_ClaimLnAircraftNum = Value
            End Set
        End Property

        Public Property ClaimLnAircraftAINum As Int32
            Get
                Return m_ClaimLnAircraftAINum
            End Get
            Set(ByVal Value As Int32)
                m_ClaimLnAircraftAINum = Value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Empty body: every member comes from LnAppraisal. The attributes alone select
    ''' Connection_Diamond, where the rest of this file uses connection_company, along with the
    ''' ClaimLnAppraisal table and the aircraft columns.
    ''' </summary>
    <Serializable>
    <DataTable("Connection_Diamond", "ClaimLnAppraisal", "", "claimlnmaster_id", "claimlnimage_num", "claimlnaircraft_num")>
    <DataContract(Name:="ClaimLossNoticeAircraftAppraisal", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class LnAircraftAppraisal
        Inherits LnAppraisal


    End Class

    ''' <summary>
    ''' Operator of the aircraft. The DataTable gives Nothing for the table name, and Entity
    ''' supplies only phone and email link tables, with Nothing for the name and address links.
    ''' </summary>
    <Serializable>
    <DataTable("connection_company", Nothing, Nothing, "claimlnmaster_id", "claimlnimage_num", "claimlnaircraft_num")>
    <Entity(Nothing, Nothing, "ClaimLnAircraftOperatorPhoneLink", "ClaimLnAircraftOperatorEmailLink")>
    <DataContract(Name:="ClaimLossNoticeAircraftOperator", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class LnAircraftOperator
        Inherits LnEntity

#Region "Class Level Variables"
        ''' <summary>
        ''' Int32 aircraft number. Its setter uses SetFieldValue, unlike the additional-interest
        ''' class, whose setters assign directly.
        ''' </summary>
        <DataField("claimlnAircraft_num")>
        <DataMember(Name:="ClaimLnAircraftNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnAircraftNum As Integer
#End Region

#Region "Other Properties"
        Public Property ClaimLnAircraftNum As Integer
            Get
                Return m_ClaimLnAircraftNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimLnAircraftNum, Value, "ClaimLnAircraftNum")
            End Set
        End Property
#End Region

    End Class

    ''' <summary>
    ''' Mirrors LnAircraftOperator field for field, differing only in its contract name and its
    ''' phone and email link table names.
    ''' </summary>
    <Serializable>
    <DataTable("connection_company", Nothing, Nothing, "claimlnmaster_id", "claimlnimage_num", "claimlnAircraft_num")>
    <Entity(Nothing, Nothing, "ClaimLnAircraftOwnerPhoneLink", "ClaimLnAircraftOwnerEmailLink")>
    <DataContract(Name:="ClaimLossNoticeAircraftOwner", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class LnAircraftOwner
        Inherits LnEntity

#Region "Class Level Variables"
        <DataField("claimlnAircraft_num")>
        <DataMember(Name:="ClaimLnAircraftNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnAircraftNum As Integer
#End Region

#Region "Other Properties"
        Public Property ClaimLnAircraftNum As Integer
            Get
                Return m_ClaimLnAircraftNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimLnAircraftNum, Value, "ClaimLnAircraftNum")
            End Set
        End Property
#End Region

    End Class
End Namespace
