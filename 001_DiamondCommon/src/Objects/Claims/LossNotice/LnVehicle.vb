' Represents one vehicle on a loss notice, extending Vehicle with the ClaimLnVehicle columns and
' holding the owner, operator, additional interests, loss answers and salvage data for that
' vehicle. Scalar columns map through DataField and DataMember, while the related objects and
' collections carry only DataMember. The getters of those related members create an empty instance
' when the field is Nothing. The vehicle number is exposed as UnitNum and the detail status as
' StatusCode for the two interfaces, while the parent-number members of IPDetObjWithUnitNum return
' empty strings or do nothing.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Enums.Claims.LossNotice

Namespace Objects.Claims.LossNotice

    ''' <summary>
    ''' DataFieldMissing lists LnVehicleOwner, LnVehicleOperator and LnAIs, three of the members
    ''' below that have no DataField attribute. KnownType registers LnVehicleAI with the data
    ''' contract serializer, so instances of it can be read and written where a base or object type
    ''' is declared.
    ''' </summary>
    <Serializable()>
    <System.Runtime.Serialization.DataContract(Name:="ClaimLossNoticeVehicle", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimLnVehicle", "", New String() {"claimlnmaster_id", "claimlnimage_num", "claimlnvehicle_num"})>
    <DataFieldMissing("LnVehicleOwner", "LnVehicleOperator", "LnAIs")>
    <System.Runtime.Serialization.KnownType(GetType(LnVehicleAI))>
    Public Class LnVehicle

        Inherits Vehicle
        Implements IPDetObjWithUnitNum
        Implements Interfaces.IStatusCode

#Region "Class Members"

        <DataField("claimlnmaster_id")>
        <System.Runtime.Serialization.DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Protected m_ClaimLnMasterId As IdValue

        <DataField("claimlnimage_num")>
        <System.Runtime.Serialization.DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnImageNum As Integer

        ''' <summary>
        ''' Backs UnitNum rather than a property of its own name. It is an IdValue, where
        ''' LnVehicleAI stores the same column as an Integer.
        ''' </summary>
        <DataField("claimlnvehicle_num")>
        <System.Runtime.Serialization.DataMember(Name:="ClaimLnVehicleNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnVehicleNum As IdValue

        ''' <summary>
        ''' With EmitDefaultValue False, a False InvolvedInLoss or VehicleDrivable is not written
        ''' and reads back as False.
        ''' </summary>
        <DataField("involved_in_loss")>
        <System.Runtime.Serialization.DataMember(Name:="InvolvedInLoss", EmitDefaultValue:=False)>
        Protected m_InvolvedInLoss As Boolean

        ''' <summary>
        ''' Backs StatusCode. The DetailStatusCode auto-property at the end of the class has its own
        ''' separate backing field, and neither setter updates the other.
        ''' </summary>
        <DataField("detailstatuscode_id")>
        <System.Runtime.Serialization.DataMember(Name:="DetailStatusCodeId", EmitDefaultValue:=False)>
        Protected m_DetailStatusCodeId As Integer

        <DataField("owner_name_id")>
        <System.Runtime.Serialization.DataMember(Name:="OwnerNameId", EmitDefaultValue:=False)>
        Protected m_OwnerNameId As Integer

        <DataField("owner_address_id")>
        <System.Runtime.Serialization.DataMember(Name:="OwnerAddressId", EmitDefaultValue:=False)>
        Protected m_OwnerAddressId As Integer

        <DataField("operator_name_id")>
        <System.Runtime.Serialization.DataMember(Name:="OperatorNameId", EmitDefaultValue:=False)>
        Protected m_OperatorNameId As Integer

        <DataField("operator_address_id")>
        <System.Runtime.Serialization.DataMember(Name:="OperatorAddressId", EmitDefaultValue:=False)>
        Protected m_OperatorAddressId As Integer

        <DataField("vehicle_drivable")>
        <System.Runtime.Serialization.DataMember(Name:="VehicleDrivable", EmitDefaultValue:=False)>
        Protected m_VehicleDrivable As Boolean

        <System.Runtime.Serialization.DataMember(Name:="LnVehicleOwner", EmitDefaultValue:=False)>
        Protected m_LnVehicleOwner As LnVehicleOwner

        <System.Runtime.Serialization.DataMember(Name:="LnVehicleOperator", EmitDefaultValue:=False)>
        Protected m_LnVehicleOperator As LnVehicleOperator

        <System.Runtime.Serialization.DataMember(Name:="SalvageLnVehicle", EmitDefaultValue:=False)>
        Protected m_SalvageLnVehicle As Salvage.SalvageLnVehicle

#End Region

#Region "Properties"

        Public Property ClaimLnMasterId As IdValue
            Get
                ' Creates an empty IdValue on first read, so the getter never returns Nothing. The
                ' setter assigns directly rather than through SetFieldValue and can store Nothing,
                ' which the next read replaces.
                If m_ClaimLnMasterId Is Nothing Then m_ClaimLnMasterId = New IdValue
                Return m_ClaimLnMasterId
            End Get
            Set(value As IdValue)
                m_ClaimLnMasterId = value
            End Set
        End Property

        ''' <summary>
        ''' ClaimLnImageNum, InvolvedInLoss, StatusCode and VehicleDrivable also assign their fields
        ''' directly. UnitNum and the owner and operator id properties go through SetFieldValue
        ''' instead.
        ''' </summary>
        Public Property ClaimLnImageNum As Integer
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(value As Integer)
                m_ClaimLnImageNum = value
            End Set
        End Property

        Public Property UnitNum As IdValue Implements IPDetObjWithUnitNum.UnitNum
            Get
                If m_ClaimLnVehicleNum Is Nothing Then m_ClaimLnVehicleNum = New IdValue
                Return m_ClaimLnVehicleNum
            End Get
            Set(value As IdValue)
                ' Passes ClaimLnVehicleNum, the data member name, to SetFieldValue rather than the
                ' property name UnitNum.
                Me.SetFieldValue(m_ClaimLnVehicleNum, value, "ClaimLnVehicleNum", True)
            End Set
        End Property

        Public Property InvolvedInLoss As Boolean
            Get
                Return m_InvolvedInLoss
            End Get
            Set(value As Boolean)
                m_InvolvedInLoss = value
            End Set
        End Property

        Public Property StatusCode As Integer Implements Interfaces.IStatusCode.StatusCode
            Get
                Return m_DetailStatusCodeId
            End Get
            Set(value As Integer)
                m_DetailStatusCodeId = value
            End Set
        End Property

        Public Property OwnerNameId As Integer
            Get
                Return m_OwnerNameId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_OwnerNameId, value, "OwnerNameId", True)
            End Set
        End Property

        Public Property OwnerAddressId As Integer
            Get
                Return m_OwnerAddressId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_OwnerAddressId, value, "OwnerAddressId", True)
            End Set
        End Property

        Public Property OperatorNameId As Integer
            Get
                Return m_OperatorNameId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_OperatorNameId, value, "OperatorNameId", True)
            End Set
        End Property

        Public Property OperatorAddressId As Integer
            Get
                Return m_OperatorAddressId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_OperatorAddressId, value, "OperatorAddressId", True)
            End Set
        End Property

        Public Property VehicleDrivable As Boolean
            Get
                Return m_VehicleDrivable
            End Get
            Set(value As Boolean)
                m_VehicleDrivable = value
            End Set
        End Property

        Public Property LnVehicleOwner As LnVehicleOwner
            Get
                ' Reading LnVehicleOwner creates an empty owner when none is set. With
                ' EmitDefaultValue False, a vehicle whose owner was only read, never filled, still
                ' writes an empty owner object. The same holds for the operator, the salvage data
                ' and the two collections.
                If m_LnVehicleOwner Is Nothing Then m_LnVehicleOwner = New LnVehicleOwner
                Return m_LnVehicleOwner
            End Get
            Set(value As LnVehicleOwner)
                m_LnVehicleOwner = value
            End Set
        End Property

        Public Property LnVehicleOperator As LnVehicleOperator
            Get
                If m_LnVehicleOperator Is Nothing Then m_LnVehicleOperator = New LnVehicleOperator
                Return m_LnVehicleOperator
            End Get
            Set(value As LnVehicleOperator)
                m_LnVehicleOperator = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="LnAIs", EmitDefaultValue:=False)>
        Protected m_LnAIs As InsCollection(Of LnVehicleAI)
        Public Overloads Property LnAIs As InsCollection(Of LnVehicleAI)
            Get
                ' Returns the same collection instance on every read once created, so items added
                ' through the getter stay on the vehicle.
                If m_LnAIs Is Nothing Then m_LnAIs = New InsCollection(Of LnVehicleAI)
                Return m_LnAIs
            End Get
            Set(value As InsCollection(Of LnVehicleAI))
                m_LnAIs = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="LnVehicleLossAnswers", EmitDefaultValue:=False)>
        Protected m_LnVehicleLossAnswers As InsCollection(Of LnVehicleLossAnswer)
        Public Property LnVehicleLossAnswers As InsCollection(Of LnVehicleLossAnswer)
            Get
                If m_LnVehicleLossAnswers Is Nothing Then m_LnVehicleLossAnswers = New InsCollection(Of LnVehicleLossAnswer)
                Return m_LnVehicleLossAnswers
            End Get
            Set(value As InsCollection(Of LnVehicleLossAnswer))
                m_LnVehicleLossAnswers = value
            End Set
        End Property

        Public Property SalvageLnVehicle As Salvage.SalvageLnVehicle
            Get
                If m_SalvageLnVehicle Is Nothing Then m_SalvageLnVehicle = New Salvage.SalvageLnVehicle
                Return m_SalvageLnVehicle
            End Get
            Set(value As Salvage.SalvageLnVehicle)
                m_SalvageLnVehicle = value
            End Set
        End Property

#End Region

#Region "Serialization Handling"

        ''' <summary>
        ''' All three serialization callbacks have empty bodies, so this class adds no step before
        ''' or after a write or after a read.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
        End Sub


        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
        End Sub

#End Region

#Region "Sub-Object Handling"

        ''' <summary>
        ''' Both parent-name functions return String.Empty, whatever the vehicle's state.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return String.Empty
        End Function

        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return String.Empty
        End Function

        ''' <summary>
        ''' Parent numbers passed in are ignored, so ClaimLnMasterId, ClaimLnImageNum and UnitNum
        ''' keep whatever they were set to.
        ''' </summary>
        Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
            ' Do nothing
        End Sub

#End Region

        ''' <summary>
        ''' An auto-property with no DataMember, so the data contract serializer leaves it out; it
        ''' does not share its value with StatusCode.
        ''' </summary>
        Public Property DetailStatusCode As Integer Implements IPDetObjWithUnitNum.DetailStatusCode

        ''' <summary>
        ''' PolicyId and PolicyImageNum are auto-properties with no DataField or DataMember, so data
        ''' contract serialization leaves them out.
        ''' </summary>
        Public Property PolicyId As Integer Implements IPDetObjWithUnitNum.PolicyId

        Public Property PolicyImageNum As Integer Implements IPDetObjWithUnitNum.PolicyImageNum

    End Class

End Namespace
