' Holds one recreational vehicle entry: unit and display numbers, package placement, effective
' date, body type, link number, cost and premium amounts, and vehicle details. Members of
' IPDetObjWithUnitNum, IPDetObjWithDisplayNum and IPDetObjWithPackagePartNum are implemented here
' although only IPDetObjWithPackageUnitNum and IObjWithLinkNumber are listed, so those three reach
' the class through IPDetObjWithPackageUnitNum. Every setter hands the value and its wire name to
' the inherited SetFieldValue. Serialization hooks blank four text fields and the effective date
' before each write and restore them after writing and after reading, so the live object holds
' String.Empty rather than Nothing.
#Region " Option Statements "

Option Explicit On
Option Strict On

#End Region

#Region " Imports "

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.ExceptionLog

#End Region

Namespace Objects.Policy

#Region " RecreationalVehicle Class "

    ''' <summary>
    ''' KnownType registers Coverage with the data contract serializer, so a Coverage instance can
    ''' be read and written wherever this object's graph declares a broader type.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    <KnownType(GetType(Coverage))>
    <DataTable("Connection_Company", "RecreationalVehicle", "", "policy_id", "policyimage_num", "recvehicle_num")>
    Public Class RecreationalVehicle
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackageUnitNum
        Implements IObjWithLinkNumber

#Region " Field Members "

        ''' <summary>
        ''' Protected, so derived types can reach it directly, while UnitNum is the interface's view
        ''' of the same field.
        ''' </summary>
        <DataField("recvehicle_num")>
        <DataMember(Name:="RecreationalVehicleNum", EmitDefaultValue:=False)>
        Protected m_RecreationalVehicleNum As IdValue

        ''' <summary>
        ''' Exposed through DisplayNum, but that setter reports the change as
        ''' RecreationalVehicleDisplayNum to match this wire name rather than the property name.
        ''' </summary>
        <DataField("recreationalvehicle_display_num")>
        <DataMember(Name:="RecreationalVehicleDisplayNum", EmitDefaultValue:=False)>
        Protected m_RecreationalVehicleDisplayNum As Integer

        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

        ''' <summary>
        ''' Created on demand by PackageUnitNum, so callers still get an IdValue when the value was
        ''' missing from the data read in.
        ''' </summary>
        <DataField("package_unit_num")>
        <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)>
        Protected m_PackageUnitNum As IdValue

        ''' <summary>
        ''' The only date in this class and the only non-text field the serialization hooks touch.
        ''' </summary>
        <DataField("eff_date")>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Protected m_EffectiveDate As InsDateTime

        <DataField("recbodytype_id")>
        <DataMember(Name:="RecreationalBodyTypeId", EmitDefaultValue:=False)>
        Protected m_RecreationalBodyTypeId As Integer

        <DataField("linknumber")>
        <DataMember(Name:="LinkNumber", EmitDefaultValue:=False)>
        Protected m_LinkNumber As String = String.Empty

        ''' <summary>
        ''' The five Decimal amounts follow the EmitDefaultValue rule: a value of 0 is omitted when
        ''' written and reads back as 0, so a zero premium and an absent one look the same.
        ''' </summary>
        <DataField("cost_new")>
        <DataMember(Name:="CostNew", EmitDefaultValue:=False)>
        Protected m_CostNew As Decimal

        <DataField("cost_currentvalue")>
        <DataMember(Name:="CostCurrentValue", EmitDefaultValue:=False)>
        Protected m_CostCurrentValue As Decimal

        <DataField("premium_chg_written")>
        <DataMember(Name:="PremiumChangeWritten", EmitDefaultValue:=False)>
        Protected m_PremiumChangeWritten As Decimal

        <DataField("premium_fullterm")>
        <DataMember(Name:="PremiumFullterm", EmitDefaultValue:=False)>
        Protected m_PremiumFullterm As Decimal

        <DataField("premium_written")>
        <DataMember(Name:="PremiumWritten", EmitDefaultValue:=False)>
        Protected m_PremiumWritten As Decimal

        <DataField("primary_policy_number")>
        <DataMember(Name:="PrimaryPolicyNumber", EmitDefaultValue:=False)>
        Protected m_PrimaryPolicyNumber As String = String.Empty

        <DataField("number_of_items")>
        <DataMember(Name:="NumberOfItems", EmitDefaultValue:=False)>
        Protected m_NumberOfItems As Integer

        <DataField("year")>
        <DataMember(Name:="Year", EmitDefaultValue:=False)>
        Protected m_Year As Integer

        <DataField("make")>
        <DataMember(Name:="Make", EmitDefaultValue:=False)>
        Protected m_Make As String = String.Empty

        <DataField("model")>
        <DataMember(Name:="Model", EmitDefaultValue:=False)>
        Protected m_Model As String = String.Empty

        ''' <summary>
        ''' Vin and the description start as String.Empty but are outside the serialization hooks.
        ''' An empty value is written as an empty string, and a value absent from the data read in
        ''' stays Nothing.
        ''' </summary>
        <DataField("vin")>
        <DataMember(Name:="Vin", EmitDefaultValue:=False)>
        Protected m_Vin As String = String.Empty

        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String = String.Empty

#End Region

#Region " ParentNum Setting "

        ''' <summary>
        ''' Must equal the DataMember name of m_RecreationalVehicleNum and the name UnitNum passes
        ''' to SetFieldValue.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "RecreationalVehicleNum"
        End Function

        ''' <summary>
        ''' Must equal the DataField name of the same field.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "recvehicle_num"
        End Function

        ''' <summary>
        ''' Implemented through IPDetObjWithPackageUnitNum, while the two functions above name
        ''' IPDetObjWithUnitNum. The body changes no field.
        ''' </summary>
        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithPackageUnitNum.SetParentNums
        End Sub
#End Region

#Region " Public Properties "

        Public Property UnitNum As IdValue Implements IPDetObjWithUnitNum.UnitNum
            Get
                ' Creates the IdValue on first read, so UnitNum never returns Nothing.
                If (m_RecreationalVehicleNum Is Nothing) Then
                    m_RecreationalVehicleNum = New IdValue()
                End If
                Return m_RecreationalVehicleNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_RecreationalVehicleNum, value, "RecreationalVehicleNum")
            End Set
        End Property

        ''' <summary>
        ''' Implements IPDetObjWithDisplayNum by way of IPDetObjWithPackageUnitNum. No on-demand
        ''' creation is needed because the field is an Integer that defaults to 0.
        ''' </summary>
        Public Property DisplayNum As Integer Implements Interfaces.IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_RecreationalVehicleDisplayNum
            End Get
            Set(value As integer)
                SetFieldValue(m_RecreationalVehicleDisplayNum, value, "RecreationalVehicleDisplayNum")
            End Set
        End Property

        Public Property PackagePartNum() As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum")
            End Set
        End Property

        Public Property PackageUnitNum() As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                If (m_PackageUnitNum Is Nothing) Then
                    m_PackageUnitNum = New IdValue
                End If
                Return m_PackageUnitNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_PackageUnitNum, value, "PackageUnitNum")
            End Set
        End Property

        Public Property EffectiveDate() As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_EffectiveDate, value, "EffectiveDate")
            End Set
        End Property

        Public Property RecreationalBodyTypeId() As Integer
            Get
                Return m_RecreationalBodyTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_RecreationalBodyTypeId, value, "RecreationalBodyTypeId")
            End Set
        End Property

        ''' <summary>
        ''' Satisfies IObjWithLinkNumber. A blank link number is left out of written data by the
        ''' hooks below.
        ''' </summary>
        Public Property LinkNumber As String Implements IObjWithLinkNumber.LinkNumber
            Get
                Return m_LinkNumber
            End Get
            Set(value As String)
                ' SetfieldValue differs from SetFieldValue only in letter case, and Visual Basic
                ' names are not case-sensitive, so both call the same member.
                SetfieldValue(m_LinkNumber, value, "LinkNumber")
            End Set
        End Property

        Public Property CostNew As Decimal
            Get
                Return m_CostNew
            End Get
            Set(value As Decimal)
                SetFieldValue(m_CostNew, value, "CostNew")
            End Set
        End Property

        Public Property CostCurrentValue As Decimal
            Get
                Return m_CostCurrentValue
            End Get
            Set(value As Decimal)
                SetFieldValue(m_CostCurrentValue, value, "CostCurrentValue")
            End Set
        End Property

        Public Property PremiumChangeWritten As Decimal
            Get
                Return m_PremiumChangeWritten
            End Get
            Set(value As Decimal)
                SetFieldValue(m_PremiumChangeWritten, value, "PremiumChangeWritten")
            End Set
        End Property

        Public Property PremiumFullterm As Decimal
            Get
                Return m_PremiumFullterm
            End Get
            Set(value As Decimal)
                SetFieldValue(m_PremiumFullterm, value, "PremiumFullterm")
            End Set
        End Property

        Public Property PremiumWritten As Decimal
            Get
                Return m_PremiumWritten
            End Get
            Set(value As Decimal)
                SetFieldValue(m_PremiumWritten, value, "PremiumWritten")
            End Set
        End Property

        Public Property PrimaryPolicyNumber As String
            Get
                Return m_PrimaryPolicyNumber
            End Get
            Set(value As String)
                SetfieldValue(m_PrimaryPolicyNumber, value, "PrimaryPolicyNumber")
            End Set
        End Property

        Public Property NumberOfItems As Integer
            Get
                Return m_NumberOfItems
            End Get
            Set(value As Integer)
                SetFieldValue(m_NumberOfItems, value, "NumberOfItems")
            End Set
        End Property

        ''' <summary>
        ''' A Year of 0 is omitted when written and reads back as 0.
        ''' </summary>
        Public Property Year As integer
            Get
                Return m_Year
            End Get
            Set(value As integer)
                SetFieldValue(m_Year, value, "Year")
            End Set
        End Property

        Public Property Make As String
            Get
                Return m_Make
            End Get
            Set(value As String)
                SetFieldValue(m_Make, value, "Make")
            End Set
        End Property

        Public Property Model As String
            Get
                Return m_Model
            End Get
            Set(value As String)
                SetFieldValue(m_Model, value, "Model")
            End Set
        End Property


        Public Property Vin As String
            Get
                Return m_Vin
            End Get
            Set(value As String)
                SetFieldValue(m_Vin, value, "Vin")
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "Description")
            End Set
        End Property

#End Region

#Region " Serialization Events "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Empty or whitespace-only text becomes Nothing, so with EmitDefaultValue False a Make
            ' of a single space is not written.
            If String.IsNullOrWhiteSpace(m_LinkNumber) Then m_LinkNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PrimaryPolicyNumber) Then m_PrimaryPolicyNumber = Nothing
            ' An empty effective date is marked with SetToNothing, and the IsNothing checks in the
            ' two later hooks return it to the empty state.
            If m_EffectiveDate.IsEmpty Then
                m_EffectiveDate.SetToNothing()
            End If
            If String.IsNullOrWhiteSpace(m_Make) Then m_Make = Nothing
            If String.IsNullOrWhiteSpace(m_Model) Then m_Model = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Undoes the pre-write changes on the live object, so after writing, a Make that held
            ' a single space is String.Empty.
            If m_LinkNumber Is Nothing Then m_LinkNumber = String.Empty
            If m_PrimaryPolicyNumber Is Nothing Then m_PrimaryPolicyNumber = String.Empty
            If m_EffectiveDate.IsNothing Then
                m_EffectiveDate.SetToEmpty()
            End If
            If m_Make Is Nothing Then m_Make = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Omitted members arrive as Nothing because the String.Empty field initializers do not
            ' run during data contract deserialization, so each handled field is reset here.
            If m_LinkNumber Is Nothing Then m_LinkNumber = String.Empty
            If m_PrimaryPolicyNumber Is Nothing Then m_PrimaryPolicyNumber = String.Empty
            If m_EffectiveDate.IsNothing Then
                m_EffectiveDate.SetToEmpty()
            End If
            If m_Make Is Nothing Then m_Make = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
        End Sub

#End Region

    End Class

#End Region

End Namespace
