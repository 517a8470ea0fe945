' Holds one row of vehicle and policy transaction data as a data contract. Each protected field
' carries both a DataField name and a DataMember name. Each public property reads its field
' directly and writes through the inherited SetFieldValue, passing its own property name. Three
' serialization callbacks share the string and InsDateTime fields. Before writing, blank strings
' and empty dates are switched to Nothing so that EmitDefaultValue:=False can drop them; after
' writing, and after reading, they are put back to String.Empty or empty dates, so callers never
' see Nothing once an instance has been through a serializer.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.DMV
    ''' <summary>
    ''' Serializable also lets runtime binary serialization handle this type, and that path invokes
    ''' the same OnSerializing, OnSerialized and OnDeserialized callbacks defined below.
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    Public Class DMVReportItem
        Inherits InsObject

#Region " Constructors "
        ''' <summary>
        ''' Leaves the Integer and Boolean fields at 0 and False, Vin, Make, Model and PrevVin at
        ''' String.Empty, and PolicyNumber, VehicleType and State at Nothing. DataContractSerializer
        ''' runs neither this constructor nor the field initializers when reading, which is why
        ''' OnDeserializedMethod fills in missing strings.
        ''' </summary>
        Public Sub New()
        End Sub
#End Region

#Region "Fields"

        ''' <summary>
        ''' The DataField and DataMember names often differ in spelling, as policy_id and PolicyId
        ''' show here. EmitDefaultValue:=False leaves out a member whose value equals its type
        ''' default, so a PolicyId of 0 is never written and reads back as 0 on the receiving side.
        ''' </summary>
        <DataField("policy_id")> <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
        <DataField("policyimage_num")> <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Protected m_PolicyImageNum As Integer
        ''' <summary>
        ''' Unlike Vin, Make, Model and PrevVin, this field has no initializer, so it is Nothing on
        ''' a new instance until it is set or a serialization callback turns it into String.Empty.
        ''' VehicleType and State behave the same way.
        ''' </summary>
        <DataField("policy")> <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Protected m_PolicyNumber As String
        <DataField("vehicle_num")> <DataMember(Name:="VehicleNum", EmitDefaultValue:=False)> Protected m_VehicleNum As Integer
        <DataField("motorcycle_num")> <DataMember(Name:="MotorcycleNum", EmitDefaultValue:=False)> Protected m_MotorcycleNum As Integer
        ''' <summary>
        ''' VehicleType is a String in this class, so the callbacks blank and restore it along with
        ''' the other text fields.
        ''' </summary>
        <DataField("vehicle_type")> <DataMember(Name:="VehicleType", EmitDefaultValue:=False)> Protected m_VehicleType As String
        <DataField("dmvvehicletranstype_id")> <DataMember(Name:="DMVVehicleTransTypeId", EmitDefaultValue:=False)> Protected m_DMVVehicleTransTypeId As Integer
        <DataField("state")> <DataMember(Name:="State", EmitDefaultValue:=False)> Protected m_State As String
        <DataField("policystatuscode_id")> <DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=False)> Protected m_PolicyStatusCodeId As Integer
        ''' <summary>
        ''' The four InsDateTime fields are handled only through IsEmpty, SetToNothing, IsNothing
        ''' and SetToEmpty in the callbacks. Between serializations, code elsewhere sees them in
        ''' their empty state rather than their nothing state.
        ''' </summary>
        <DataField("eff_date")> <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> Protected m_EffectiveDate As InsDateTime
        <DataField("exp_date")> <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> Protected m_ExpirationDate As InsDateTime
        <DataField("teff_date")> <DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False)> Protected m_TransactionEffectiveDate As InsDateTime
        <DataField("transtype_id")> <DataMember(Name:="TransTypeId", EmitDefaultValue:=False)> Protected m_TransTypeId As Integer
        <DataField("transreason_id")> <DataMember(Name:="TransactionReasonId", EmitDefaultValue:=False)> Protected m_TransactionReasonId As Integer
        <DataField("trans_date")> <DataMember(Name:="TransactionDate", EmitDefaultValue:=False)> Protected m_TransactionDate As InsDateTime
        <DataField("version_id")> <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Protected m_VersionId As Integer
        ''' <summary>
        ''' Starts as String.Empty, so reading Vin on a new instance gives an empty string rather
        ''' than Nothing; Make, Model and PrevVin match this.
        ''' </summary>
        <DataField("vin")> <DataMember(Name:="Vin", EmitDefaultValue:=False)> Protected m_Vin As String = String.Empty
        <DataField("year")> <DataMember(Name:="Year", EmitDefaultValue:=False)> Protected m_Year As Integer
        <DataField("make")> <DataMember(Name:="Make", EmitDefaultValue:=False)> Protected m_Make As String = String.Empty
        <DataField("model")> <DataMember(Name:="Model", EmitDefaultValue:=False)> Protected m_Model As String = String.Empty
        <DataField("prevvin")> <DataMember(Name:="PrevVin", EmitDefaultValue:=False)> Protected m_PrevVin As String = String.Empty
        <DataField("transreasoncategory_id")> <DataMember(Name:="TransactionReasonCategoryId", EmitDefaultValue:=False)> Protected m_TransactionReasonCategoryId As Integer
        <DataField("detailstatuscode_id")> <DataMember(Name:="DetailStatusCodeId", EmitDefaultValue:=False)> Protected m_DetailStatusCodeId As Integer
        ''' <summary>
        ''' A False flag equals the Boolean default, so it is omitted on write and comes back as
        ''' False.
        ''' </summary>
        <DataField("is_external_policy")> <DataMember(Name:="IsExternalPolicy", EmitDefaultValue:=False)> Protected m_IsExternalPolicy As Boolean
        <DataField("is_billing_only")> <DataMember(Name:="IsBillingOnly", EmitDefaultValue:=False)> Protected m_IsBillingOnly As Boolean
        ''' <summary>
        ''' Checked has a DataMember but no DataField attribute, so it takes part in serialization
        ''' but carries no DataField name.
        ''' </summary>
        <DataMember(Name:="Checked", EmitDefaultValue:=False)> Protected m_Checked As Boolean
#End Region

#Region " Public Properties "

#Region " PolicyId "
        ''' <summary>
        ''' Gets or sets the value of the PolicyId field.
        ''' </summary>
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                ' Every setter passes the field by reference plus the property name as a literal,
                ' not the DataField name. When a property is renamed, this string is the only part
                ' that does not follow automatically.
                SetFieldValue(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property
#End Region

#Region " PolicyImageNum "
        ''' <summary>
        ''' Gets or sets the value of the PolicyImageNum field.
        ''' </summary>
        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property
#End Region

#Region " PolicyNumber "
        ''' <summary>
        ''' Gets or sets the value of the PolicyNumber field.
        ''' </summary>
        Public Property PolicyNumber As String
            Get
                ' Can return Nothing on an instance that has never been assigned and never
                ' serialized, because m_PolicyNumber has no initializer.
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property
#End Region

#Region " VehicleNum "
        ''' <summary>
        ''' Gets or sets the value of the VehicleNum field.
        ''' </summary>
        Public Property VehicleNum As Integer
            Get
                Return m_VehicleNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_VehicleNum, value, "VehicleNum", True)
            End Set
        End Property
#End Region

#Region " MotorcycleNum "
        ''' <summary>
        ''' Gets or sets the value of the MotorcycleNum field.
        ''' </summary>
        Public Property MotorcycleNum As Integer
            Get
                Return m_MotorcycleNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_MotorcycleNum, value, "MotorcycleNum", True)
            End Set
        End Property
#End Region

#Region " VehicleType "
        ''' <summary>
        ''' Gets or sets the value of the VehicleType field.
        ''' </summary>
        Public Property VehicleType As String
            Get
                Return m_VehicleType
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_VehicleType, value, "VehicleType", True)
            End Set
        End Property
#End Region

#Region " DMVVehicleTransTypeId "
        ''' <summary>
        ''' Gets or sets the value of the DMVVehicleTransTypeId field.
        ''' </summary>
        Public Property DMVVehicleTransTypeId As Integer
            Get
                Return m_DMVVehicleTransTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_DMVVehicleTransTypeId, value, "DMVVehicleTransTypeId", True)
            End Set
        End Property
#End Region

#Region " State "
        ''' <summary>
        ''' Gets or sets the value of the State field.
        ''' </summary>
        Public Property State As String
            Get
                Return m_State
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_State, value, "State", True)
            End Set
        End Property
#End Region

#Region " PolicyStatusCodeId "
        ''' <summary>
        ''' Gets or sets the value of the PolicyStatusCodeId field.
        ''' </summary>
        Public Property PolicyStatusCodeId As Integer
            Get
                Return m_PolicyStatusCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyStatusCodeId, value, "PolicyStatusCodeId", True)
            End Set
        End Property
#End Region

#Region " EffectiveDate "
        ''' <summary>
        ''' Gets or sets the value of the EffectiveDate field.
        ''' </summary>
        Public Property EffectiveDate As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                ' The callbacks later call SetToNothing and SetToEmpty on whatever value is stored
                ' here, so an empty date assigned here is switched to nothing only for the
                ' duration of a write.
                SetFieldValue(m_EffectiveDate, value, "EffectiveDate", True)
            End Set
        End Property
#End Region

#Region " ExpirationDate "
        ''' <summary>
        ''' Gets or sets the value of the ExpirationDate field.
        ''' </summary>
        Public Property ExpirationDate As InsDateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ExpirationDate, value, "ExpirationDate", True)
            End Set
        End Property
#End Region

#Region " TransactionEffectiveDate "
        ''' <summary>
        ''' Gets or sets the value of the TransactionEffectiveDate field.
        ''' </summary>
        Public Property TransactionEffectiveDate As InsDateTime
            Get
                Return m_TransactionEffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_TransactionEffectiveDate, value, "TransactionEffectiveDate", True)
            End Set
        End Property
#End Region

#Region " TransTypeId "
        ''' <summary>
        ''' Gets or sets the value of the TransTypeId field.
        ''' </summary>
        Public Property TransTypeId As Integer
            Get
                Return m_TransTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_TransTypeId, value, "TransTypeId", True)
            End Set
        End Property
#End Region

#Region " TransactionReasonId "
        ''' <summary>
        ''' Gets or sets the value of the TransactionReasonId field.
        ''' </summary>
        Public Property TransactionReasonId As Integer
            Get
                Return m_TransactionReasonId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_TransactionReasonId, value, "TransactionReasonId", True)
            End Set
        End Property
#End Region

#Region " TransactionDate "
        ''' <summary>
        ''' Gets or sets the value of the TransactionDate field.
        ''' </summary>
        Public Property TransactionDate As InsDateTime
            Get
                Return m_TransactionDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_TransactionDate, value, "TransactionDate", True)
            End Set
        End Property
#End Region

#Region " VersionId "
        ''' <summary>
        ''' Gets or sets the value of the VersionId field.
        ''' </summary>
        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_VersionId, value, "VersionId", True)
            End Set
        End Property
#End Region

#Region " Vin "
        ''' <summary>
        ''' Gets or sets the value of the Vin field.
        ''' </summary>
        Public Property Vin As String
            Get
                Return m_Vin
            End Get
            Set(ByVal value As String)
                ' Whitespace is accepted as given, but after a serialization it is gone: a Vin of
                ' three spaces becomes Nothing while writing and String.Empty afterwards, on the
                ' sending object as well as the received one.
                SetFieldValue(m_Vin, value, "Vin", True)
            End Set
        End Property
#End Region

#Region " Year "
        ''' <summary>
        ''' Gets or sets the value of the Year field.
        ''' </summary>
        Public Property Year As Integer
            Get
                Return m_Year
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Year, value, "Year", True)
            End Set
        End Property
#End Region

#Region " Make "
        ''' <summary>
        ''' Gets or sets the value of the Make field.
        ''' </summary>
        Public Property Make As String
            Get
                Return m_Make
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Make, value, "Make", True)
            End Set
        End Property
#End Region

#Region " Model "
        ''' <summary>
        ''' Gets or sets the value of the Model field.
        ''' </summary>
        Public Property Model As String
            Get
                Return m_Model
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Model, value, "Model", True)
            End Set
        End Property
#End Region

#Region " PrevVin "
        ''' <summary>
        ''' Gets or sets the value of the PrevVin field.
        ''' </summary>
        Public Property PrevVin As String
            Get
                Return m_PrevVin
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PrevVin, value, "PrevVin", True)
            End Set
        End Property
#End Region

#Region " TransactionReasonCategoryId "
        ''' <summary>
        ''' Gets or sets the value of the TransactionReasonCategoryId field.
        ''' </summary>
        Public Property TransactionReasonCategoryId As Integer
            Get
                Return m_TransactionReasonCategoryId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_TransactionReasonCategoryId, value, "TransactionReasonCategoryId", True)
            End Set
        End Property
#End Region

#Region " DetailStatusCodeId "
        ''' <summary>
        ''' Gets or sets the value of the DetailStatusCodeId field.
        ''' </summary>
        Public Property DetailStatusCodeId As Integer
            Get
                Return m_DetailStatusCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_DetailStatusCodeId, value, "DetailStatusCodeId", True)
            End Set
        End Property
#End Region

#Region " IsExternalPolicy "
        ''' <summary>
        ''' Gets or sets the value of the IsExternalPolicy field.
        ''' </summary>
        Public Property IsExternalPolicy As Boolean
            Get
                Return m_IsExternalPolicy
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_IsExternalPolicy, value, "IsExternalPolicy", True)
            End Set
        End Property
#End Region

#Region " IsBillingOnly "
        ''' <summary>
        ''' Gets or sets the value of the IsBillingOnly field.
        ''' </summary>
        Public Property IsBillingOnly As Boolean
            Get
                Return m_IsBillingOnly
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_IsBillingOnly, value, "IsBillingOnly", True)
            End Set
        End Property

#End Region

#Region " Checked "
        ''' <summary>
        ''' Gets or sets the value of the Checked field.
        ''' </summary>
        Public Property Checked As Boolean
            Get
                Return m_Checked
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Checked, value, "Checked", True)
            End Set
        End Property

#End Region

#End Region

#Region " Object Serialization "

        ''' <summary>
        ''' Runs just before the object is written. Strings that are Nothing, empty or whitespace
        ''' become Nothing, so EmitDefaultValue:=False leaves their members out; for example, a Make
        ''' of two spaces yields no Make member at all. Empty dates are moved to their nothing state
        ''' by the same rule. Integer and Boolean fields need no step here because 0 and False are
        ''' already their defaults.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' String.IsNullOrWhiteSpace covers Nothing, String.Empty and text made only of spaces,
            ' tabs or line breaks, so all three cases end up as Nothing.
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_VehicleType) Then m_VehicleType = Nothing
            If String.IsNullOrWhiteSpace(m_State) Then m_State = Nothing
            If String.IsNullOrWhiteSpace(m_Vin) Then m_Vin = Nothing
            If String.IsNullOrWhiteSpace(m_Make) Then m_Make = Nothing
            If String.IsNullOrWhiteSpace(m_Model) Then m_Model = Nothing
            If String.IsNullOrWhiteSpace(m_PrevVin) Then m_PrevVin = Nothing
            ' Dates are tested with IsEmpty rather than compared to a value, and only empty ones
            ' are switched, so a set effective date is written unchanged.
            If m_EffectiveDate.IsEmpty() Then m_EffectiveDate.SetToNothing()
            If m_ExpirationDate.IsEmpty() Then m_ExpirationDate.SetToNothing()
            If m_TransactionEffectiveDate.IsEmpty() Then m_TransactionEffectiveDate.SetToNothing()
            If m_TransactionDate.IsEmpty() Then m_TransactionDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after the write and undoes OnSerializingMethod on this same instance, so the caller
        ''' keeps seeing String.Empty and empty dates rather than Nothing. Because it tests only for
        ''' Nothing, a string that held whitespace before the write comes back as String.Empty, not
        ''' as its former text.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This also turns a PolicyNumber that was never assigned into String.Empty, so
            ' serializing an untouched instance changes that field.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_VehicleType Is Nothing Then m_VehicleType = String.Empty
            If m_State Is Nothing Then m_State = String.Empty
            If m_Vin Is Nothing Then m_Vin = String.Empty
            If m_Make Is Nothing Then m_Make = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_PrevVin Is Nothing Then m_PrevVin = String.Empty
            ' Resets every date left in the nothing state, whether OnSerializingMethod switched it
            ' or it was already nothing before the write.
            If m_EffectiveDate.IsNothing() Then m_EffectiveDate.SetToEmpty()
            If m_ExpirationDate.IsNothing() Then m_ExpirationDate.SetToEmpty()
            If m_TransactionEffectiveDate.IsNothing() Then m_TransactionEffectiveDate.SetToEmpty()
            If m_TransactionDate.IsNothing() Then m_TransactionDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Runs after a new instance has been read. Members omitted by the sender are never
        ''' assigned, and initializers do not run, so those strings are Nothing at this point. This
        ''' step replaces them with String.Empty and empty dates, matching the state
        ''' OnSerializedMethod leaves on the sender; for example, a payload with no Vin member
        ''' yields Vin = String.Empty.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_VehicleType Is Nothing Then m_VehicleType = String.Empty
            If m_State Is Nothing Then m_State = String.Empty
            If m_Vin Is Nothing Then m_Vin = String.Empty
            If m_Make Is Nothing Then m_Make = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_PrevVin Is Nothing Then m_PrevVin = String.Empty
            ' Dates absent from the payload are found with IsNothing and reset with SetToEmpty,
            ' the same way as on the sending side.
            If m_EffectiveDate.IsNothing() Then m_EffectiveDate.SetToEmpty()
            If m_ExpirationDate.IsNothing() Then m_ExpirationDate.SetToEmpty()
            If m_TransactionEffectiveDate.IsNothing() Then m_TransactionEffectiveDate.SetToEmpty()
            If m_TransactionDate.IsNothing() Then m_TransactionDate.SetToEmpty()
        End Sub

#End Region

    End Class
End Namespace
