' Holds the loss details of a claim loss notice and maps each field to a ClaimLnLossInfo column
' and to a data-contract member. The row is keyed by master id, image number and loss-info number,
' all plain integers. Every public setter goes through the inherited SetFieldValue, passing the
' property's own name and True, while every getter returns its field directly. Three serialization
' hooks handle the free-text fields: before writing, blank text becomes Nothing so that it is
' omitted. After writing, and again after reading, Nothing becomes an empty string, so both the
' sender and the receiver end up holding empty strings.
Imports System.Runtime.Serialization

Namespace Objects.Claims.LossNotice
    <Serializable()>
    <DataContract(Name:="ClaimLossNoticeInformation", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Attributes.DataTable("connection_company", "ClaimLnLossInfo", "", New String() {"claimlnmaster_id", "claimlnimage_num", "claimlnlossinfo_num"})>
    Public Class LossInformation
        Inherits InsObject

        ''' <summary>
        ''' These keys are Int32 rather than IdValue, so an unset key is 0, and EmitDefaultValue
        ''' then leaves it out of the serialized output.
        ''' </summary>
        <Attributes.DataField("claimlnmaster_id")>
        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Protected m_ClaimLnMasterId As Int32
        <Attributes.DataField("claimlnimage_num")>
        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnImageNum As Int32
        <Attributes.DataField("claimlnlossinfo_num")>
        <DataMember(Name:="ClaimLnLossInfoNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnLossInfoNum As Int32
        ''' <summary>
        ''' The accident address is held only as an id, with AccidentLocationText beside it as free
        ''' text. The hooks below normalize the text but not the id.
        ''' </summary>
        <Attributes.DataField("accidentlocation_address_id")>
        <DataMember(Name:="AccidentLocationAddressId", EmitDefaultValue:=False)>
        Protected m_AccidentLocationAddressId As Int32
        <Attributes.DataField("accidentlocation_text")>
        <DataMember(Name:="AccidentLocationText", EmitDefaultValue:=False)>
        Protected m_AccidentLocationText As String
        <Attributes.DataField("report_number")>
        <DataMember(Name:="ReportNumber", EmitDefaultValue:=False)>
        Protected m_ReportNumber As String
        <Attributes.DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String
        <Attributes.DataField("claimfault_id")>
        <DataMember(Name:="ClaimFaultId", EmitDefaultValue:=False)>
        Protected m_ClaimFaultId As Int32
        <Attributes.DataField("claimlosstype_id")>
        <DataMember(Name:="ClaimLossTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimLossTypeId As Int32
        ''' <summary>
        ''' With EmitDefaultValue off, a Boolean flag is written only when it is True. A False flag
        ''' is omitted, and reading it back still gives False because that is the field default.
        ''' </summary>
        <Attributes.DataField("insured_admitted_liability")>
        <DataMember(Name:="InsuredAdmittedLiability", EmitDefaultValue:=False)>
        Protected m_InsuredAdmittedLiability As Boolean
        <Attributes.DataField("insured_drugs_involved")>
        <DataMember(Name:="InsuredDrugsInvolved", EmitDefaultValue:=False)>
        Protected m_InsuredDrugsInvolved As Boolean
        <Attributes.DataField("third_party_admitted_liability")>
        <DataMember(Name:="ThirdPartyAdmittedLiability", EmitDefaultValue:=False)>
        Protected m_ThirdPartyAdmittedLiability As Boolean
        <Attributes.DataField("third_party_drugs_involved")>
        <DataMember(Name:="ThirdPartyDrugsInvolved", EmitDefaultValue:=False)>
        Protected m_ThirdPartyDrugsInvolved As Boolean
        <Attributes.DataField("single_vehicle_loss")>
        <DataMember(Name:="SingleVehicleLoss", EmitDefaultValue:=False)>
        Protected m_SingleVehicleLoss As Boolean
        <Attributes.DataField("hit_and_run_loss")>
        <DataMember(Name:="HitAndRunLoss", EmitDefaultValue:=False)>
        Protected m_HitAndRunLoss As Boolean
        <Attributes.DataField("claimlossdescriptiontype_id")>
        <DataMember(Name:="ClaimLossDescriptionTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimLossDescriptionTypeId As Int32
        ''' <summary>
        ''' The member is named DUIInsured but the column is insured_has_dui, just as Description
        ''' maps to the column dscr, so serialized names and database names differ here.
        ''' </summary>
        <Attributes.DataField("insured_has_dui")>
        <DataMember(Name:="DUIInsured", EmitDefaultValue:=False)>
        Protected m_DUIInsured As Boolean

        ''' <summary>
        ''' The constructor sets nothing, so every field starts at its type default. The three
        ''' String fields therefore read as Nothing on a new object until they are assigned or the
        ''' object has been serialized once.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Property ClaimLnMasterId As Int32
            Get
                Return m_ClaimLnMasterId
            End Get
            Set(value As Int32)
                ' NameOf keeps the passed name in step with the property if it is renamed. Each
                ' setter below follows this same call pattern.
                SetFieldValue(m_ClaimLnMasterId, value, NameOf(ClaimLnMasterId), True)
            End Set
        End Property
        Public Property ClaimLnImageNum As Int32
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimLnImageNum, value, NameOf(ClaimLnImageNum), True)
            End Set
        End Property
        Public Property ClaimLnLossInfoNum As Int32
            Get
                Return m_ClaimLnLossInfoNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimLnLossInfoNum, value, NameOf(ClaimLnLossInfoNum), True)
            End Set
        End Property
        Public Property AccidentLocationAddressId As Int32
            Get
                Return m_AccidentLocationAddressId
            End Get
            Set(value As Int32)
                SetFieldValue(m_AccidentLocationAddressId, value, NameOf(AccidentLocationAddressId), True)
            End Set
        End Property
        Public Property AccidentLocationText As String
            Get
                Return m_AccidentLocationText
            End Get
            Set(value As String)
                SetFieldValue(m_AccidentLocationText, value, NameOf(AccidentLocationText), True)
            End Set
        End Property
        Public Property ReportNumber As String
            Get
                Return m_ReportNumber
            End Get
            Set(value As String)
                SetFieldValue(m_ReportNumber, value, NameOf(ReportNumber), True)
            End Set
        End Property
        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, NameOf(Description), True)
            End Set
        End Property
        Public Property ClaimFaultId As Int32
            Get
                Return m_ClaimFaultId
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimFaultId, value, NameOf(ClaimFaultId), True)
            End Set
        End Property
        Public Property ClaimLossTypeId As Int32
            Get
                Return m_ClaimLossTypeId
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimLossTypeId, value, NameOf(ClaimLossTypeId), True)
            End Set
        End Property
        Public Property InsuredAdmittedLiability As Boolean
            Get
                Return m_InsuredAdmittedLiability
            End Get
            Set(value As Boolean)
                SetFieldValue(m_InsuredAdmittedLiability, value, NameOf(InsuredAdmittedLiability), True)
            End Set
        End Property
        Public Property InsuredDrugsInvolved As Boolean
            Get
                Return m_InsuredDrugsInvolved
            End Get
            Set(value As Boolean)
                SetFieldValue(m_InsuredDrugsInvolved, value, NameOf(InsuredDrugsInvolved), True)
            End Set
        End Property
        Public Property ThirdPartyAdmittedLiability As Boolean
            Get
                Return m_ThirdPartyAdmittedLiability
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ThirdPartyAdmittedLiability, value, NameOf(ThirdPartyAdmittedLiability), True)
            End Set
        End Property
        Public Property ThirdPartyDrugsInvolved As Boolean
            Get
                Return m_ThirdPartyDrugsInvolved
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ThirdPartyDrugsInvolved, value, NameOf(ThirdPartyDrugsInvolved), True)
            End Set
        End Property
        Public Property SingleVehicleLoss As Boolean
            Get
                Return m_SingleVehicleLoss
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SingleVehicleLoss, value, NameOf(SingleVehicleLoss), True)
            End Set
        End Property
        Public Property HitAndRunLoss As Boolean
            Get
                Return m_HitAndRunLoss
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HitAndRunLoss, value, NameOf(HitAndRunLoss), True)
            End Set
        End Property
        Public Property ClaimLossDescriptionTypeId As Int32
            Get
                Return m_ClaimLossDescriptionTypeId
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimLossDescriptionTypeId, value, NameOf(ClaimLossDescriptionTypeId), True)
            End Set
        End Property
        Public Property DUIInsured As Boolean
            Get
                Return m_DUIInsured
            End Get
            Set(value As Boolean)
                SetFieldValue(m_DUIInsured, value, NameOf(DUIInsured), True)
            End Set
        End Property

        ''' <summary>
        ''' Runs just before the object is written. A string that is Nothing, empty or only
        ''' whitespace becomes Nothing, so EmitDefaultValue leaves it out of the payload. For
        ''' example, a ReportNumber of three spaces is not written at all.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_AccidentLocationText) Then m_AccidentLocationText = Nothing
            If String.IsNullOrWhiteSpace(m_ReportNumber) Then m_ReportNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and turns the Nothing left by the previous hook into an empty string.
        ''' Whitespace is not restored, so an object whose ReportNumber was three spaces reads back
        ''' as an empty string once it has been serialized.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' These assignments write the fields directly instead of going through SetFieldValue,
            ' and the other two hooks do the same.
            If m_AccidentLocationText Is Nothing Then m_AccidentLocationText = String.Empty
            If m_ReportNumber Is Nothing Then m_ReportNumber = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        ''' <summary>
        ''' Runs after reading. Deserialization does not run the constructor, so a string omitted
        ''' from the payload arrives as Nothing and is set to an empty string here. A round trip
        ''' therefore turns a blank value into an empty string on both sides.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_AccidentLocationText Is Nothing Then m_AccidentLocationText = String.Empty
            If m_ReportNumber Is Nothing Then m_ReportNumber = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
    End Class

End Namespace
