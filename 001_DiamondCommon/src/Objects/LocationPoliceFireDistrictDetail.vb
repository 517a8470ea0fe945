' Holds the police and fire district details recorded for one location of a policy image, as a row
' object whose fields carry both column names and data-contract member names. Each property setter
' hands its new value to the inherited SetFieldValue under the member's name, while each getter
' returns the backing field directly. Three serialization hooks work on the same eight string
' fields in turn. Before writing, blank strings become Nothing so the contract leaves them out.
' After writing and after loading, Nothing is turned back into String.Empty, so the string getters
' hand back an empty string rather than Nothing once a hook has run.
#Region " Imports "

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

#End Region

Namespace Objects
Namespace Policy


''' <summary>
''' DataFieldMissing names added_date, and no field in this class carries that column; the DataTable
''' key list ends with the location and detail number columns that the fields below hold.
''' </summary>
<Serializable(), DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0"), DataTable("Connection_Company", "LocationPoliceFireDistrictDetail", "", "policy_id", "policyimage_num", "location_num", "LocationPoliceFireDistrictDetail_num"), DataFieldMissing("added_date")>
Public Class LocationPoliceFireDistrictDetail
	Inherits InsPolicyDetailTableObject
	Implements IPDetObjWithPackagePartNum, IPDetObjWithUnitNum

#Region " Member Fields "

	''' <summary>
	''' This is the detail number of the row, but it is exposed through UnitNum rather than a
	''' property of its own name, and ParentUnitNumPropertyName and ParentUnitNumFieldName report
	''' its member and column names.
	''' </summary>
	<DataField("locationpolicefiredistrictdetail_num"), DataMember(Name:="LocationPoliceFireDistrictDetailNum", EmitDefaultValue:=False)>
	Protected m_LocationPoliceFireDistrictDetailNum As IdValue

	''' <summary>
	''' Kept as an IdValue, unlike PackagePartNum and the district codes, so its getter creates an
	''' instance on first read instead of returning Nothing.
	''' </summary>
	<DataField("location_num"), DataMember(Name:="LocationNum", EmitDefaultValue:=False)>
	Protected m_LocationNum As IdValue

	<DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
	Protected m_PackagePartNum As Integer

	<DataField("police_district_name"), DataMember(Name:="PoliceDistrictName", EmitDefaultValue:=False)>
	Protected m_PoliceDistrictName As String = String.Empty

	<DataField("fire_district_name"), DataMember(Name:="FireDistrictName", EmitDefaultValue:=False)>
	Protected m_FireDistrictName As String = String.Empty

	''' <summary>
	''' Integer codes with EmitDefaultValue:=False: a code of 0 is left out of the serialized form
	''' and comes back as 0, the Integer default, on deserialization.
	''' </summary>
	<DataField("police_district_code"), DataMember(Name:="PoliceDistrictCode", EmitDefaultValue:=False)>
	Protected m_PoliceDistrictCode As Integer

	<DataField("fire_district_code"), DataMember(Name:="FireDistrictCode", EmitDefaultValue:=False)>
	Protected m_FireDistrictCode As Integer

	''' <summary>
	''' Indicator, reportable and county values are held as free strings with no check on content; a
	''' whitespace-only value is replaced by String.Empty once the object has been serialized.
	''' </summary>
	<DataField("fire_district_ind"), DataMember(Name:="FireDistrictIndicator", EmitDefaultValue:=False)>
	Protected m_FireDistrictIndicator As String = String.Empty

	<DataField("police_district_ind"), DataMember(Name:="PoliceDistrictIndicator", EmitDefaultValue:=False)>
	Protected m_PoliceDistrictIndicator As String = String.Empty

	<DataField("fire_district_reportable"), DataMember(Name:="FireDistrictReportable", EmitDefaultValue:=False)>
	Protected m_FireDistrictReportable As String = String.Empty

	<DataField("police_district_reportable"), DataMember(Name:="PoliceDistrictReportable", EmitDefaultValue:=False)>
	Protected m_PoliceDistrictReportable As String = String.Empty

	<DataField("fire_district_county"), DataMember(Name:="FireDistrictCounty", EmitDefaultValue:=False)>
	Protected m_FireDistrictCounty As String = String.Empty

	<DataField("police_district_county"), DataMember(Name:="PoliceDistrictCounty", EmitDefaultValue:=False)>
	Protected m_PoliceDistrictCounty As String = String.Empty

#End Region

#Region " Object Properties "

    ''' <summary>
    ''' Link field to the parent data table(s)
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
        ' No property of this name exists on the class; it is the DataMember name of the detail
        ' number field and the name UnitNum's setter passes to SetFieldValue.
        Return "LocationPoliceFireDistrictDetailNum"
    End Function

    Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
        ' Matches the DataField column name on m_LocationPoliceFireDistrictDetailNum, so this
        ' string and that attribute have to be renamed together.
        Return "locationpolicefiredistrictdetail_num"
    End Function

    Public Sub SetParentNums(parentDatas As ParentData()) Implements IPDetObjWithUnitNum.SetParentNums
        Throw New NotImplementedException()
    End Sub

    Public Property UnitNum As IdValue Implements IPDetObjWithUnitNum.UnitNum
		Get
            ' Lazily creates an empty IdValue and keeps it in the field, so UnitNum never returns
            ' Nothing and later reads return the same instance.
            If m_LocationPoliceFireDistrictDetailNum Is Nothing Then m_LocationPoliceFireDistrictDetailNum = New IdValue
			Return m_LocationPoliceFireDistrictDetailNum
		End Get
        Set(value As IdValue)
            ' Recorded under LocationPoliceFireDistrictDetailNum rather than UnitNum, the same
            ' name ParentUnitNumPropertyName returns.
            SetFieldValue(m_LocationPoliceFireDistrictDetailNum, value, "LocationPoliceFireDistrictDetailNum", True)
        End Set
	End Property

    Public Property LocationNum As IdValue
		Get
			If m_LocationNum Is Nothing Then m_LocationNum = New IdValue
			Return m_LocationNum
		End Get
		Set(ByVal value As IdValue)
            SetFieldValue(m_LocationNum, value, "LocationNum", True)
		End Set
	End Property

    ''' <summary>
    ''' Satisfies IPDetObjWithPackagePartNum; 0 is both the unset value and the value the serializer
    ''' leaves out.
    ''' </summary>
    Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
		Get
			Return m_PackagePartNum
		End Get
		Set(ByVal value As Integer)
            SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
		End Set
	End Property

    Public Property PoliceDistrictName As String
		Get
			Return m_PoliceDistrictName
		End Get
		Set(ByVal value As String)
            SetFieldValue(m_PoliceDistrictName, value, "PoliceDistrictName", True)
		End Set
	End Property

    Public Property FireDistrictName As String
		Get
			Return m_FireDistrictName
		End Get
		Set(ByVal value As String)
            SetFieldValue(m_FireDistrictName, value, "FireDistrictName", True)
		End Set
	End Property

    Public Property PoliceDistrictCode As Integer
		Get
			Return m_PoliceDistrictCode
		End Get
		Set(ByVal value As Integer)
            SetFieldValue(m_PoliceDistrictCode, value, "PoliceDistrictCode", True)
		End Set
	End Property

    Public Property FireDistrictCode As Integer
        Get
            Return m_FireDistrictCode
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_FireDistrictCode, value, "FireDistrictCode", True)
        End Set
    End Property

    Public Property FireDistrictIndicator As String
        Get
            Return m_FireDistrictIndicator
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_FireDistrictIndicator, value, "FireDistrictIndicator", True)
        End Set
    End Property

    Public Property PoliceDistrictIndicator As String
        Get
            Return m_PoliceDistrictIndicator
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_PoliceDistrictIndicator, value, "PoliceDistrictIndicator", True)
        End Set
    End Property

    Public Property FireDistrictReportable As String
        Get
            Return m_FireDistrictReportable
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_FireDistrictReportable, value, "FireDistrictReportable", True)
        End Set
    End Property

    Public Property PoliceDistrictReportable As String
        Get
            Return m_PoliceDistrictReportable
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_PoliceDistrictReportable, value, "PoliceDistrictReportable", True)
        End Set
    End Property

    Public Property FireDistrictCounty As String
        Get
            Return m_FireDistrictCounty
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_FireDistrictCounty, value, "FireDistrictCounty", True)
        End Set
    End Property

    Public Property PoliceDistrictCounty As String
        Get
            Return m_PoliceDistrictCounty
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_PoliceDistrictCounty, value, "PoliceDistrictCounty", True)
        End Set
    End Property

#End Region

#Region " Methods "

    <OnSerializing>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        ' Runs before serialization: empty or whitespace-only strings become Nothing so
        ' EmitDefaultValue:=False drops them. For example, a PoliceDistrictName of three spaces is
        ' not written at all.
        If String.IsNullOrWhiteSpace(m_PoliceDistrictName) Then m_PoliceDistrictName = Nothing
        If String.IsNullOrWhiteSpace(m_FireDistrictName) Then m_FireDistrictName = Nothing
        If String.IsNullOrWhiteSpace(m_FireDistrictIndicator) Then m_FireDistrictIndicator = Nothing
        If String.IsNullOrWhiteSpace(m_PoliceDistrictIndicator) Then m_PoliceDistrictIndicator = Nothing
        If String.IsNullOrWhiteSpace(m_FireDistrictReportable) Then m_FireDistrictReportable = Nothing
        If String.IsNullOrWhiteSpace(m_PoliceDistrictReportable) Then m_PoliceDistrictReportable = Nothing
        If String.IsNullOrWhiteSpace(m_FireDistrictCounty) Then m_FireDistrictCounty = Nothing
        If String.IsNullOrWhiteSpace(m_PoliceDistrictCounty) Then m_PoliceDistrictCounty = Nothing
    End Sub

    <OnSerialized>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        ' Runs after serialization and refills the live object, but only with String.Empty, not
        ' the old text: the three-space name from the example above is now an empty string on this
        ' object.
        If m_PoliceDistrictName Is Nothing Then m_PoliceDistrictName = String.Empty
        If m_FireDistrictName Is Nothing Then m_FireDistrictName = String.Empty
        If m_FireDistrictIndicator Is Nothing Then m_FireDistrictIndicator = String.Empty
        If m_PoliceDistrictIndicator Is Nothing Then m_PoliceDistrictIndicator = String.Empty
        If m_FireDistrictReportable Is Nothing Then m_FireDistrictReportable = String.Empty
        If m_PoliceDistrictReportable Is Nothing Then m_PoliceDistrictReportable = String.Empty
        If m_FireDistrictCounty Is Nothing Then m_FireDistrictCounty = String.Empty
        If m_PoliceDistrictCounty Is Nothing Then m_PoliceDistrictCounty = String.Empty
    End Sub

    <OnDeserialized>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        ' Members absent from the input stay Nothing because the data-contract serializer does not
        ' run field initializers; this restores String.Empty so getters return empty strings
        ' rather than Nothing.
        If m_PoliceDistrictName Is Nothing Then m_PoliceDistrictName = String.Empty
        If m_FireDistrictName Is Nothing Then m_FireDistrictName = String.Empty
        If m_FireDistrictIndicator Is Nothing Then m_FireDistrictIndicator = String.Empty
        If m_PoliceDistrictIndicator Is Nothing Then m_PoliceDistrictIndicator = String.Empty
        If m_FireDistrictReportable Is Nothing Then m_FireDistrictReportable = String.Empty
        If m_PoliceDistrictReportable Is Nothing Then m_PoliceDistrictReportable = String.Empty
        If m_FireDistrictCounty Is Nothing Then m_FireDistrictCounty = String.Empty
        If m_PoliceDistrictCounty Is Nothing Then m_PoliceDistrictCounty = String.Empty
    End Sub

#End Region

End Class

End Namespace
End Namespace
