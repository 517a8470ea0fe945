' Maps one home-based-business property row to a persisted, data-contract-serializable policy
' detail object whose keys include its location, its parent home-based-business record and its own
' property number. Each column has a protected or private backing field, and a public property
' that writes through SetFieldValue with the property name, some only when the value actually
' differs. The attached Coverage is held outside the column fields and exposed through a lazily
' built Children collection. The serialization callbacks turn blank Calculation and Description
' into Nothing while writing, then back to String.Empty, so blank text is left out of the payload
' yet reads as empty in memory.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

    ''' <summary>
    ''' The last three key columns map to m_LocationNum, m_HomeBasedBusinessNum and
    ''' m_HomeBasedBusinessPropertyNum below.
    ''' </summary>
    <DataTable("Connection_Company", "HomeBasedBusinessProperty", "", New String() {"policy_id", "policyimage_num", "location_num", "homebasedbusiness_num", "homebasedbusinessproperty_num"})>
    <Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class HomeBasedBusinessProperty
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithDisplayNum

        ''' <summary>
        ''' Only the property number and the two strings are set up here; the other IdValue keys are
        ''' created on first read by their getters.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            m_Calculation = String.Empty
            m_Description = String.Empty
            m_HomeBasedBusinessPropertyNum = New IdValue
        End Sub

#Region "DBFields"

        <DataField("additionallimit")>
        <DataMember(Name:="AdditionalLimit", EmitDefaultValue:=False)>
        Protected m_AdditionalLimit As Decimal

        <DataField("calc")>
        <DataMember(Name:="Calculation", EmitDefaultValue:=False)>
        Protected m_Calculation As String

        <DataField("deductible_coveragelimit_id")>
        <DataMember(Name:="DeductibleCoverageLimitId", EmitDefaultValue:=False)>
        Protected m_DeductibleCoverageLimitId As Integer

        <DataField("description")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        ''' <summary>
        ''' Read and written through DisplayNum, the interface member, not through a property of its
        ''' own name.
        ''' </summary>
        <DataField("homebasedbusinessproperty_display_num")>
        <DataMember(Name:="HomeBasedBusinessPropertyDisplayNum", EmitDefaultValue:=False)>
        Protected m_HomeBasedBusinessPropertyDisplayNum As Integer

        <DataField("homebasedbusinessoption_id")>
        <DataMember(Name:="HomeBasedBusinessOptionId", EmitDefaultValue:=False)>
        Protected m_HomeBasedBusinessOptionId As Integer

        <DataField("limit")>
        <DataMember(Name:="Limit", EmitDefaultValue:=False)>
        Protected m_Limit As Decimal

        <DataField("premium")>
        <DataMember(Name:="Premium", EmitDefaultValue:=False)>
        Protected m_Premium As Decimal

        <DataField("coveragecode_id")>
        <DataMember(Name:="CoverageCodeID", EmitDefaultValue:=False)>
        Protected m_coveragecode_id As Integer

        <DataField("total_limit")>
        <DataMember(Name:="TotalLimit", EmitDefaultValue:=False)>
        Protected m_TotalLimit As Double
#End Region

#Region "DBNums"
        ''' <summary>
        ''' Private, and may be Nothing after deserialization because the data contract serializer
        ''' skips the constructor; the HomeBasedBusinessNum getter makes up for that.
        ''' </summary>
        <DataField("homebasedbusiness_num")>
        <DataMember(Name:="HomeBasedBusinessNum", EmitDefaultValue:=False)>
        Private m_HomeBasedBusinessNum As IdValue


        <DataField("location_num")>
        <DataMember(Name:="LocationNum", EmitDefaultValue:=False)>
        Protected m_LocationNum As IdValue

        <DataField("homebasedbusinessproperty_num")>
        <DataMember(Name:="HomeBasedBusinessPropertyNum", EmitDefaultValue:=False)>
        Private m_HomeBasedBusinessPropertyNum As IdValue
#End Region

        ''' <summary>
        ''' Matches the name string the UnitNum setter passes to SetFieldValue, so callers working
        ''' by name reach the same value as UnitNum.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithDisplayNum.ParentUnitNumPropertyName
            Return "HomeBasedBusinessPropertyNum"
        End Function

        ''' <summary>
        ''' Same column as the DataField on m_HomeBasedBusinessPropertyNum and the last key column
        ''' in the DataTable attribute.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithDisplayNum.ParentUnitNumFieldName
            Return "homebasedbusinessproperty_num"
        End Function

#Region "DBProperties"

        Public Property AdditionalLimit As Decimal
            Get
                Return m_AdditionalLimit
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_AdditionalLimit, value, "AdditionalLimit")
            End Set
        End Property

        Public Property Calculation As String
            Get
                Return m_Calculation
            End Get
            Set(value As String)
                ' While the stored text is empty, SetFieldValue is called even for an equal value;
                ' otherwise only on a change. For example, with "" stored, assigning "" still
                ' calls it, while with "A" stored, assigning "A" skips it.
                If String.IsNullOrEmpty(m_Calculation) OrElse value <> m_Calculation Then Me.SetFieldValue(Of String)(m_Calculation, value, "Calculation")
            End Set
        End Property

        Public Property DeductibleCoverageLimitId As Integer
            Get
                Return m_DeductibleCoverageLimitId
            End Get
            Set(value As Integer)
                ' Equal values are skipped, so SetFieldValue only runs when the id really changes.
                If Not value = m_DeductibleCoverageLimitId Then Me.SetFieldValue(Of Integer)(m_DeductibleCoverageLimitId, value, "DeductibleCoverageLimitId")
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                ' Same rule as Calculation: always passed through when the stored description is
                ' empty, otherwise only when it differs.
                If String.IsNullOrEmpty(m_Description) OrElse value <> m_Description Then Me.SetFieldValue(Of String)(m_Description, value, "Description")
            End Set
        End Property

        Public Property DisplayNum As Integer Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_HomeBasedBusinessPropertyDisplayNum
            End Get
            Set(value As Integer)
                ' The name passed is the field-style name, not "DisplayNum", unlike most setters
                ' here.
                Me.SetFieldValue(Of Integer)(m_HomeBasedBusinessPropertyDisplayNum, value, "HomeBasedBusinessPropertyDisplayNum")
            End Set
        End Property

        Public Property HomeBasedBusinessOptionId As Integer
            Get
                Return m_HomeBasedBusinessOptionId
            End Get
            Set(value As Integer)
                If Not value = m_HomeBasedBusinessOptionId Then Me.SetFieldValue(Of Integer)(m_HomeBasedBusinessOptionId, value, "HomeBasedBusinessOptionId")
            End Set
        End Property

        Public Property Limit As Decimal
            Get
                Return m_Limit
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_Limit, value, "Limit")
            End Set
        End Property

        Public Property Premium As Decimal
            Get
                Return m_Premium
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_Premium, value, "Premium")
            End Set
        End Property

        Public Property CoverageCodeId As Integer
            Get
                Return m_coveragecode_id
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_coveragecode_id, value, "CoverageCodeId")
            End Set
        End Property

        Public Property TotalLimit As Double
            Get
                Return m_TotalLimit
            End Get
            Set(value As Double)
                ' Skips SetFieldValue when the new total equals the stored one.
                If Not value = m_TotalLimit Then Me.SetFieldValue(Of Double)(m_TotalLimit, value, "TotalLimit")
            End Set
        End Property

        Public Property HomeBasedBusinessNum As IdValue
            Get
                ' Creates an IdValue on first read, so this getter never returns Nothing even
                ' after deserialization.
                If m_HomeBasedBusinessNum Is Nothing Then m_HomeBasedBusinessNum = New IdValue
                Return m_HomeBasedBusinessNum
            End Get
            Set(value As IdValue)
                Me.SetFieldValue(Of IdValue)(m_HomeBasedBusinessNum, value, "HomeBasedBusinessNum")
            End Set
        End Property

        Public Property LocationNum As IdValue
            Get
                If m_LocationNum Is Nothing Then m_LocationNum = New IdValue
                Return m_LocationNum
            End Get
            Set(value As IdValue)
                Me.SetFieldValue(Of IdValue)(m_LocationNum, value, "LocationNum")
            End Set
        End Property


        ''' <summary>
        ''' Exposes the property's own number as the unit number and, like the other key getters,
        ''' creates it if missing.
        ''' </summary>
        Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If m_HomeBasedBusinessPropertyNum Is Nothing Then m_HomeBasedBusinessPropertyNum = New IdValue
                Return m_HomeBasedBusinessPropertyNum
            End Get
            Set(value As IdValue)
                Me.SetFieldValue(Of IdValue)(m_HomeBasedBusinessPropertyNum, value, "HomeBasedBusinessPropertyNum")
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Carries a DataMember but no DataField, so Coverage travels in the data contract but is
        ''' not one of this row's columns.
        ''' </summary>
        <DataMember(Name:="Coverage", EmitDefaultValue:=False)>
        Protected m_Coverage As Coverage

        Public Property Coverage As Coverage
            Get
                Return m_Coverage
            End Get
            Set(value As Coverage)
                ' Unlike the other setters, this passes an extra False argument to SetFieldValue.
                Me.SetFieldValue(Of Coverage)(m_Coverage, value, "Coverage", False)
            End Set
        End Property

        ''' <summary>
        ''' Not serialized, so after a round trip it is Nothing and the Children getter rebuilds it.
        ''' </summary>
        <NonSerialized>
        Private m_Children As Children(Of HomeBasedBusinessProperty)


        Public Overrides ReadOnly Property Children As Common.Objects.Children
            Get
                ' Built once per instance and cached; it wraps the base class's children so they
                ' stay included.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of HomeBasedBusinessProperty)(MyBase.Children)
                    ' Registers Coverage under the name "Coverage" with a getter and setter
                    ' lambda, so generic child handling can read and replace it.
                    m_Children.Add(Of Coverage)("Coverage", Function(x) x.Coverage, Sub(x, y) x.Coverage = y)
                End If

                Return m_Children
            End Get
        End Property

#Region "Serialization Callbacks"
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            ' Whitespace-only or empty text becomes Nothing, so EmitDefaultValue:=False leaves the
            ' member out. For example, a Description of "  " is not written at all.
            If String.IsNullOrWhiteSpace(m_Calculation) Then
                m_Calculation = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and restores String.Empty. The "  " from the earlier example comes
        ''' back as "", not as the original spaces.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If m_Calculation Is Nothing Then
                m_Calculation = String.Empty
            End If
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' An omitted member deserializes as Nothing; this brings it back to String.Empty, the
        ''' value the constructor would have set.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If m_Calculation Is Nothing Then
                m_Calculation = String.Empty
            End If
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub
#End Region
    End Class
End Namespace
