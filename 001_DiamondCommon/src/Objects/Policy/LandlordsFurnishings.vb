Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
    ''' <summary>
    ''' Landlord furnishings for one location in a policy image, keyed by policy_id, policyimage_num
    ''' and location_num. The 2nd, 3rd and 4th units are columns on this single row, not separate
    ''' rows. Another unit would need new columns and new members.
    ''' </summary>
    <Serializable(), DataTable("Connection_Company", "LandlordsFurnishings", "", New String() {"policy_id", "policyimage_num", "location_num"})> _
    <DataFieldMissing(New String() {"added_date"})> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class LandlordsFurnishings
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackagePartNum

#Region "Class Level Variables"

        ''' <summary>
        ''' Also exposed through IPDetObjWithPackagePartNum. It is not a key column, so a change
        ''' updates this location's row, and a value of 0 is left out of the message.
        ''' </summary>
        <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Int32

        ''' <summary>
        ''' The descriptions start as String.Empty, so code reading a new object never sees Nothing.
        ''' The serialization hooks at the end of the class keep that true after sending and
        ''' receiving.
        ''' </summary>
        <DataField("description_2nd_unit"), DataMember(Name:="Description2ndUnit", EmitDefaultValue:=False)> _
        Protected m_Description2ndUnit As String = String.Empty

        ''' <summary>
        ''' The initializer runs only when the object is constructed. A received object depends on
        ''' OnDeserializedMethod to get the same starting value.
        ''' </summary>
        <DataField("description_3rd_unit"), DataMember(Name:="Description3rdUnit", EmitDefaultValue:=False)> _
        Protected m_Description3rdUnit As String = String.Empty

        ''' <summary>
        ''' Last of the description columns. The row has slots for the 2nd to 4th units only.
        ''' </summary>
        <DataField("description_4th_unit"), DataMember(Name:="Description4thUnit", EmitDefaultValue:=False)> _
        Protected m_Description4thUnit As String = String.Empty

        ''' <summary>
        ''' The only one of the three key columns declared in this class. Changing it points the
        ''' object at another location's row.
        ''' </summary>
        <DataField("location_num"), DataMember(Name:="LocationNum", EmitDefaultValue:=False)> _
        Protected m_LocationNum As Int32

        ''' <summary>
        ''' Each unit has four columns on this row: a description, a total limit, a premium and a
        ''' contents increased limit.
        ''' </summary>
        <DataField("total_limit_2nd_unit"), DataMember(Name:="TotalLimit2ndUnit", EmitDefaultValue:=False)> _
        Protected m_TotalLimit2ndUnit As Decimal

        <DataField("total_limit_3rd_unit"), DataMember(Name:="TotalLimit3rdUnit", EmitDefaultValue:=False)> _
        Protected m_TotalLimit3rdUnit As Decimal

        <DataField("total_limit_4th_unit"), DataMember(Name:="TotalLimit4thUnit", EmitDefaultValue:=False)> _
        Protected m_TotalLimit4thUnit As Decimal

        ''' <summary>
        ''' Stored on its own. Nothing here derives it from TotalLimit2ndUnit or
        ''' ContentsIncreasedLimit2ndUnit.
        ''' </summary>
        <DataField("premium_2nd_unit"), DataMember(Name:="Premium2ndUnit", EmitDefaultValue:=False)> _
        Protected m_Premium2ndUnit As Decimal

        <DataField("premium_3rd_unit"), DataMember(Name:="Premium3rdUnit", EmitDefaultValue:=False)> _
        Protected m_Premium3rdUnit As Decimal

        <DataField("premium_4th_unit"), DataMember(Name:="Premium4thUnit", EmitDefaultValue:=False)> _
        Protected m_Premium4thUnit As Decimal

        ''' <summary>
        ''' The theft premium and the TheftCoverage flag are independent fields. Nothing here clears
        ''' the premium when the flag is False.
        ''' </summary>
        <DataField("premium_theft_coverage"), DataMember(Name:="PremiumTheftCoverage", EmitDefaultValue:=False)> _
        Protected m_PremiumTheftCoverage As Decimal

        ''' <summary>
        ''' Independent of TotalLimit2ndUnit. Setting one leaves the other unchanged.
        ''' </summary>
        <DataField("contents_increased_limit_2nd_unit"), DataMember(Name:="ContentsIncreasedLimit2ndUnit", EmitDefaultValue:=False)> _
        Protected m_ContentsIncreasedLimit2ndUnit As Decimal

        <DataField("contents_increased_limit_3rd_unit"), DataMember(Name:="ContentsIncreasedLimit3rdUnit", EmitDefaultValue:=False)> _
        Protected m_ContentsIncreasedLimit3rdUnit As Decimal

        <DataField("contents_increased_limit_4th_unit"), DataMember(Name:="ContentsIncreasedLimit4thUnit", EmitDefaultValue:=False)> _
        Protected m_ContentsIncreasedLimit4thUnit As Decimal

        ''' <summary>
        ''' Boolean with EmitDefaultValue False, so False is left out and a receiver reads False
        ''' from the default. Only True ever appears in the message.
        ''' </summary>
        <DataField("theft_coverage"), DataMember(Name:="TheftCoverage", EmitDefaultValue:=False)> _
        Protected m_TheftCoverage As Boolean

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' Implements the interface member, so callers using the interface also go through
        ''' SetFieldValue with the name "PackagePartNum".
        ''' </summary>
        Public Property [PackagePartNum]() As Int32 Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return Me.m_PackagePartNum
            End Get
            Set(value As Int32)
                Me.SetFieldValue(Of Int32)(Me.m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Property [Description2ndUnit]() As String
            Get
                Return Me.m_Description2ndUnit
            End Get
            Set(value As String)
                ' No Nothing-to-String.Empty conversion happens here. Only the serialization hooks
                ' below do that.
                Me.SetFieldValue(Of String)(Me.m_Description2ndUnit, value, "Description2ndUnit", True)
            End Set
        End Property

        Public Property [Description3rdUnit]() As String
            Get
                Return Me.m_Description3rdUnit
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_Description3rdUnit, value, "Description3rdUnit", True)
            End Set
        End Property

        Public Property [Description4thUnit]() As String
            Get
                Return Me.m_Description4thUnit
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_Description4thUnit, value, "Description4thUnit", True)
            End Set
        End Property

        Public Property [LocationNum]() As Int32
            Get
                Return Me.m_LocationNum
            End Get
            Set(value As Int32)
                ' The new location number goes through SetFieldValue like any other field. Nothing
                ' in this class checks that the location exists.
                Me.SetFieldValue(Of Int32)(Me.m_LocationNum, value, "LocationNum", True)
            End Set
        End Property

        Public Property [TotalLimit2ndUnit]() As Decimal
            Get
                Return Me.m_TotalLimit2ndUnit
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_TotalLimit2ndUnit, value, "TotalLimit2ndUnit", True)
            End Set
        End Property

        Public Property [TotalLimit3rdUnit]() As Decimal
            Get
                Return Me.m_TotalLimit3rdUnit
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_TotalLimit3rdUnit, value, "TotalLimit3rdUnit", True)
            End Set
        End Property

        Public Property [TotalLimit4thUnit]() As Decimal
            Get
                Return Me.m_TotalLimit4thUnit
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_TotalLimit4thUnit, value, "TotalLimit4thUnit", True)
            End Set
        End Property

        Public Property [Premium2ndUnit]() As Decimal
            Get
                Return Me.m_Premium2ndUnit
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_Premium2ndUnit, value, "Premium2ndUnit", True)
            End Set
        End Property

        Public Property [Premium3rdUnit]() As Decimal
            Get
                Return Me.m_Premium3rdUnit
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_Premium3rdUnit, value, "Premium3rdUnit", True)
            End Set
        End Property

        Public Property [Premium4thUnit]() As Decimal
            Get
                Return Me.m_Premium4thUnit
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_Premium4thUnit, value, "Premium4thUnit", True)
            End Set
        End Property

        Public Property [PremiumTheftCoverage]() As Decimal
            Get
                Return Me.m_PremiumTheftCoverage
            End Get
            Set(value As Decimal)
                ' A premium of 0 is left out of the message, so a receiver sees 0 both for an
                ' explicit zero and for no value.
                Me.SetFieldValue(Of Decimal)(Me.m_PremiumTheftCoverage, value, "PremiumTheftCoverage", True)
            End Set
        End Property

        Public Property [ContentsIncreasedLimit2ndUnit]() As Decimal
            Get
                Return Me.m_ContentsIncreasedLimit2ndUnit
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_ContentsIncreasedLimit2ndUnit, value, "ContentsIncreasedLimit2ndUnit", True)
            End Set
        End Property

        Public Property [ContentsIncreasedLimit3rdUnit]() As Decimal
            Get
                Return Me.m_ContentsIncreasedLimit3rdUnit
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_ContentsIncreasedLimit3rdUnit, value, "ContentsIncreasedLimit3rdUnit", True)
            End Set
        End Property

        Public Property [ContentsIncreasedLimit4thUnit]() As Decimal
            Get
                Return Me.m_ContentsIncreasedLimit4thUnit
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_ContentsIncreasedLimit4thUnit, value, "ContentsIncreasedLimit4thUnit", True)
            End Set
        End Property

        Public Property [TheftCoverage]() As Boolean
            Get
                Return Me.m_TheftCoverage
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_TheftCoverage, value, "TheftCoverage", True)
            End Set
        End Property

#End Region

#Region "OnSerializing Method"

        ''' <summary>
        ''' Runs before writing. A description that is empty or only whitespace becomes Nothing, so
        ''' EmitDefaultValue False leaves it out of the message.
        ''' </summary>
        <Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' IsNullOrWhiteSpace is true for Nothing, "" and whitespace. For example, "" and "  "
            ' both become Nothing and are left out, while "Garage apartment" is untouched and
            ' written. Without this step "" would be written, because EmitDefaultValue False only
            ' skips Nothing for a string.
            If String.IsNullOrWhiteSpace(m_Description2ndUnit) Then m_Description2ndUnit = Nothing
            If String.IsNullOrWhiteSpace(m_Description3rdUnit) Then m_Description3rdUnit = Nothing
            ' The hook writes the fields directly instead of using the properties, so
            ' SetFieldValue is not called for these changes.
            If String.IsNullOrWhiteSpace(m_Description4thUnit) Then m_Description4thUnit = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and puts String.Empty back, so the sending object keeps its
        ''' no-Nothing rule. A whitespace-only description is not restored. For example, "   "
        ''' before sending reads "" afterwards on the sender as well.
        ''' </summary>
        <Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Checks only Is Nothing. It resets exactly the descriptions that OnSerializingMethod
            ' cleared, plus any that were already Nothing before serializing, and leaves written
            ' values alone.
            If m_Description2ndUnit Is Nothing Then m_Description2ndUnit = String.Empty
            If m_Description3rdUnit Is Nothing Then m_Description3rdUnit = String.Empty
            If m_Description4thUnit Is Nothing Then m_Description4thUnit = String.Empty
        End Sub

        ''' <summary>
        ''' Field initializers do not run when DataContractSerializer builds an object, and omitted
        ''' descriptions arrive as Nothing. This resets them to String.Empty, so received objects
        ''' match newly constructed ones.
        ''' </summary>
        <Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Reset only when Nothing. A description that arrives as "  " from any sender stays as
            ' received.
            If m_Description2ndUnit Is Nothing Then m_Description2ndUnit = String.Empty
            If m_Description3rdUnit Is Nothing Then m_Description3rdUnit = String.Empty
            ' Each field is handled on its own. For example, a message carrying only the 2nd
            ' unit's "Garage" gives "Garage", "" and "".
            If m_Description4thUnit Is Nothing Then m_Description4thUnit = String.Empty
        End Sub

#End Region

    End Class
End Namespace
