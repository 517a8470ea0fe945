' Holds one other insured location attached to a location of a policy image: its number, display
' number, package numbers, calc text, family count, two premiums and an Address. The Address is
' tied to the row through the LinkTable attribute rather than a column. It is also registered by
' name in a lazily built Children collection, with lambdas that get and set it. Scalar setters
' route through the inherited SetFieldValue with their member names, and the serialization hooks
' touch only the Calc string.
#Region " Imports "

Option Strict On
Option Explicit On

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

#End Region

Namespace Objects
Namespace Policy

''' <summary>
''' Only IPDetObjWithPackageUnitNum is listed, so the Implements clauses below that name
''' IPDetObjWithUnitNum, IPDetObjWithDisplayNum and IPDetObjWithPackagePartNum compile only because
''' that interface inherits them, directly or through other interfaces.
''' </summary>
<Serializable(), DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0"), DataTable("Connection_Company", "OtherInsuredLocation", "", "policy_id", "policyimage_num", "location_num", "otherinsuredlocation_num")>
Public Class OtherInsuredLocation
	Inherits InsPolicyDetailTableObject
	Implements IPDetObjWithPackageUnitNum

#Region " Member Fields "
	<DataField("otherinsuredlocation_num"), DataMember(Name:="OtherInsuredLocationNum", EmitDefaultValue:=False)>
	Protected m_OtherInsuredLocationNum As IdValue

	<DataField("otherinsuredlocation_display_num"), DataMember(Name:="OtherInsuredLocationDisplayNum", EmitDefaultValue:=False)>
	Protected m_OtherInsuredLocationDisplayNum As Integer

    <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
    Protected m_PackagePartNum As Integer

    <DataField("package_unit_num"), DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)>
    Protected m_PackageUnitNum As IdValue

    <DataField("calc"), DataMember(Name:="Calc", EmitDefaultValue:=False)>
    Protected m_Calc As String = String.Empty

    ''' <summary>
    ''' Held as a plain Integer here, whereas LocationPoliceFireDistrictDetail keeps its location
    ''' number as an IdValue.
    ''' </summary>
    <DataField("location_num"), DataMember(Name:="LocationNum", EmitDefaultValue:=False)>
    Protected m_LocationNum As Integer

	<DataField("number_of_families"), DataMember(Name:="NumberOfFamilies", EmitDefaultValue:=False)>
	Protected m_NumberOfFamilies As Integer

    ''' <summary>
    ''' Decimal amounts with EmitDefaultValue:=False: a premium of 0 is omitted from serialized
    ''' output and reads back as 0.
    ''' </summary>
    <DataField("consenttorate_premium"), DataMember(Name:="ConsentToRatePremium", EmitDefaultValue:=False)>
    Protected m_ConsentToRatePremium As Decimal

    <DataField("premium"), DataMember(Name:="Premium", EmitDefaultValue:=False)>
    Protected m_Premium As Decimal

    ''' <summary>
    ''' Has a DataMember but no DataField; its storage link is given by the LinkTable attribute on
    ''' the Address property.
    ''' </summary>
    <DataMember(Name:="Address", EmitDefaultValue:=False)>
    Protected m_Address As Address

    ''' <summary>
    ''' NonSerialized and not a DataMember, so it is never written; after deserialization it is
    ''' Nothing until the Children getter rebuilds it on first use.
    ''' </summary>
    <NonSerialized()>
    Private m_Children As Children(Of OtherInsuredLocation)

#End Region

#Region " Construction "

    Public Sub New()
    End Sub

#End Region

#Region " Object Properties "

    ''' <summary>
    ''' Link field to the parent data table(s)
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
        ' Returns the data-contract name of m_OtherInsuredLocationNum, the same name UnitNum's
        ' setter passes to SetFieldValue.
        Return "OtherInsuredLocationNum"
    End Function

    Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
        Return "otherinsuredlocation_num"
    End Function

    Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        Throw New NotImplementedException
    End Sub

    Public Property UnitNum As IdValue Implements IPDetObjWithUnitNum.UnitNum
		Get
            ' Creates an empty IdValue on first read, so UnitNum never returns Nothing.
            If m_OtherInsuredLocationNum Is Nothing Then m_OtherInsuredLocationNum = New IdValue
			Return m_OtherInsuredLocationNum
		End Get
        Set(value As IdValue)
            SetFieldValue(m_OtherInsuredLocationNum, value, "OtherInsuredLocationNum", True)
        End Set
    End Property

    ''' <summary>
    ''' A separate integer from UnitNum, recorded under OtherInsuredLocationDisplayNum, so setting
    ''' one leaves the other unchanged.
    ''' </summary>
    Public Property DisplayNum As Integer Implements IPDetObjWithDisplayNum.DisplayNum
        Get
            Return m_OtherInsuredLocationDisplayNum
        End Get
        Set(value As Integer)
            SetFieldValue(m_OtherInsuredLocationDisplayNum, value, "OtherInsuredLocationDisplayNum", True)
        End Set
    End Property

    Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
		Get
			Return m_PackagePartNum
		End Get
		Set(ByVal value As Integer)
            SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
		End Set
	End Property

	Public Property PackageUnitNum As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
		Get
			If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New IdValue
			Return m_PackageUnitNum
		End Get
		Set(ByVal value As IdValue)
            SetFieldValue(m_PackageUnitNum, value, "PackageUnitNum", True)
        End Set
	End Property

    Public Property Calc As String
        Get
            Return m_Calc
        End Get
        Set(value As String)
            SetFieldValue(m_Calc, value, "Calc", True)
        End Set
    End Property

    Public Property LocationNum As Integer
        Get
            Return m_LocationNum
        End Get
        Set(value As Integer)
            SetFieldValue(m_LocationNum, value, "LocationNum", True)
        End Set
    End Property

	Public Property NumberOfFamilies As Integer
        Get
            Return m_NumberOfFamilies
        End Get
        Set(value As Integer)
            SetFieldValue(m_NumberOfFamilies, value, "NumberOfFamilies", True)
		End Set
	End Property

	Public Property ConsentToRatePremium As Decimal
		Get
			Return m_ConsentToRatePremium
		End Get
		Set(ByVal value As Decimal)
            SetFieldValue(m_ConsentToRatePremium, value, "ConsentToRatePremium", True)
		End Set
	End Property

	Public Property Premium As Decimal
		Get
			Return m_Premium
		End Get
		Set(ByVal value As Decimal)
            SetFieldValue(m_Premium, value, "Premium", True)
		End Set
	End Property

    ''' <summary>
    ''' The key list pairs this row's own key columns with address_id, tying the single Address
    ''' property to a row of the named link table.
    ''' </summary>
    <LinkTable("OtherInsuredLocationAddressLink", New String() {"policy_id", "policyimage_num", "location_num", "otherinsuredlocation_num", "address_id"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
    Public Property Address As Address
        Get
            If m_Address Is Nothing Then
                ' A first read creates an empty Address and calls ResetIsChanged on it before
                ' returning it; later reads return the same instance.
                m_Address = New Address
                m_Address.ResetIsChanged()
            End If
            Return m_Address
        End Get
        Set(ByVal value As Address)
            ' Passes False as the last SetFieldValue argument, where every scalar setter in this
            ' class passes True.
            SetFieldValue(m_Address, value, "Address", False)
        End Set
    End Property

    ''' <summary>
    ''' This object type contains complex child object(s).
    ''' </summary>
    Public Overrides ReadOnly Property Children As Objects.Children
        Get
            If m_Children Is Nothing Then
                ' Built once, seeded with MyBase.Children, then given an Address entry whose
                ' lambdas read and assign the Address property, so an Address set through the
                ' collection still goes through the Address setter.
                m_Children = New Children(Of OtherInsuredLocation)(MyBase.Children)
                m_Children.Add(Of Address)("Address", Function(x) x.Address, Sub(x, y) x.Address = y)
            End If
            Return m_Children
        End Get
    End Property

#End Region

#Region " Serialization "

    <OnSerializing>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        ' Calc is the only string in this class; a blank value is left out of the serialized form
        ' and is String.Empty again after serialization and after deserialization.
        If String.IsNullOrWhiteSpace(m_Calc) Then m_Calc = Nothing
    End Sub

    <OnSerialized>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        If m_Calc Is Nothing Then m_Calc = String.Empty
    End Sub

    <OnDeserialized>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        If m_Calc Is Nothing Then m_Calc = String.Empty
    End Sub

#End Region

End Class

End Namespace
End Namespace
