' Holds one policy detail record keyed by policy, image, location and its own number, carrying
' student and college names, a state id, a limit and several premium figures. Each backing field
' has two names: a DataMember name for data-contract serialization and a DataField column name for
' table mapping. Each property reads its field directly and writes it through the inherited
' SetFieldValue. UnitNum and PackageUnitNum create an IdValue on first read. The three
' serialization callbacks work as a set: blank strings become Nothing before writing, and Nothing
' becomes String.Empty again after writing or reading.
#Region "Usings"

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports System.Runtime.Serialization
#End Region

Namespace Objects.Policy

#Region "StudentPersonalEffect"

    ''' <summary>
    ''' The trailing DataTable arguments list the key columns, and the last one,
    ''' studentpersonaleffects_num, is the same column named by ParentUnitNumFieldName and by the
    ''' DataField on m_StudentPersonalEffectsNumber, so renaming one means renaming all three.
    ''' </summary>
    <Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "StudentPersonalEffects", "", "policy_id", "policyimage_num", "location_num", "studentpersonaleffects_num")>
    Public Class StudentPersonalEffect
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackageUnitNum
#Region "Member Variables"

        ''' <summary>
        ''' EmitDefaultValue False applies to every member here: a value equal to its type default
        ''' (0, False, Nothing) is left out of the serialized output and comes back as that same
        ''' default, so a LocationNum of 0 round-trips as 0 without being written.
        ''' </summary>
        <DataMember(Name:="LocationNum", EmitDefaultValue:=False), DataField("location_num")> _
        Protected m_LocationNum As Integer

        ''' <summary>
        ''' Reached only through UnitNum. Its DataMember name is the string
        ''' ParentUnitNumPropertyName returns, and it is also the name the UnitNum setter passes to
        ''' SetFieldValue.
        ''' </summary>
        <DataMember(Name:="StudentPersonalEffectsNumber", EmitDefaultValue:=False), DataField("studentpersonaleffects_num")> _
        Protected m_StudentPersonalEffectsNumber As IdValue

        <DataMember(Name:="StudentPersonalEffectsDisplayNumber", EmitDefaultValue:=False), DataField("studentpersonaleffects_display_num")> _
        Protected m_StudentPersonalEffectsDisplayNumber As Integer

        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False), DataField("packagepart_num")> _
        Protected m_PackagePartNum As Integer

        <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False), DataField("package_unit_num")> _
        Protected m_PackageUnitNum As IdValue

        ''' <summary>
        ''' Starts as String.Empty rather than Nothing. Together with the callbacks below, this
        ''' keeps StudentName non-null outside the window of an in-progress serialization.
        ''' </summary>
        <DataMember(Name:="StudentName", EmitDefaultValue:=False), DataField("student_name")> _
        Protected m_StudentName As String = String.Empty

        <DataMember(Name:="CollegeName", EmitDefaultValue:=False), DataField("college_name")> _
        Protected m_CollegeName As String = String.Empty

        <DataMember(Name:="StateId", EmitDefaultValue:=False), DataField("state_id")> _
        Protected m_StateId As Integer

        <DataMember(Name:="Limit", EmitDefaultValue:=False), DataField("limit")> _
        Protected m_Limit As Decimal

        <DataMember(Name:="Premium", EmitDefaultValue:=False), DataField("premium")> _
        Protected m_Premium As Decimal

        <DataMember(Name:="PremiumAnnual", EmitDefaultValue:=False), DataField("premium_annual")> _
        Protected m_PremiumAnnual As Decimal

        <DataMember(Name:="PremiumGuaranteedRatePeriod", EmitDefaultValue:=False), DataField("premium_guaranteed_rate_period")> _
        Protected m_PremiumGuaranteedRatePeriod As Decimal

        ''' <summary>
        ''' Unlike the name fields, this one has no initializer, so Calc returns Nothing on a new
        ''' object until it is set or until OnSerialized or OnDeserialized replaces Nothing with
        ''' String.Empty.
        ''' </summary>
        <DataMember(Name:="Calc", EmitDefaultValue:=False), DataField("calc")> _
        Protected m_Calc As String


#End Region

        ''' <summary>
        ''' Returns the DataMember and SetFieldValue name of the unit-number field, not the CLR
        ''' property name UnitNum.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
            Return "StudentPersonalEffectsNumber"
        End Function

        ''' <summary>
        ''' Pairs with ParentUnitNumPropertyName by returning the column name of that same field.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
            Return "studentpersonaleffects_num"
        End Function

		Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
			Throw New NotImplementedException()
		End Sub

		''' <summary>
		''' Every setter hands SetFieldValue the backing field, the new value, a name and True, and
		''' the name is the field's DataMember name. A new property should follow the same pattern,
		''' not assign its field directly.
		''' </summary>
		Public Property LocationNum As Integer
            Get
                Return m_LocationNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_LocationNum, Value, "LocationNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Never returns Nothing, because a missing number, for example one omitted during
        ''' deserialization, is replaced by a new IdValue on first read. That replacement is a
        ''' direct field assignment and does not pass through SetFieldValue.
        ''' </summary>
        Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If m_StudentPersonalEffectsNumber Is Nothing Then m_StudentPersonalEffectsNumber = New IdValue
                Return m_StudentPersonalEffectsNumber
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_StudentPersonalEffectsNumber, Value, "StudentPersonalEffectsNumber", True)
            End Set
        End Property

        Public Property DisplayNum As Integer Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_StudentPersonalEffectsDisplayNumber
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_StudentPersonalEffectsDisplayNumber, Value, "StudentPersonalEffectsDisplayNumber", True)
            End Set
        End Property

        Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PackagePartNum, Value, "PackagePartNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Same lazy creation as UnitNum, so callers of the IPDetObjWithPackageUnitNum member need
        ''' no null check.
        ''' </summary>
        Public Property PackageUnitNum As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New IdValue
                Return m_PackageUnitNum
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_PackageUnitNum, Value, "PackageUnitNum", True)
            End Set
        End Property


        Public Property StudentName As String
            Get
                Return m_StudentName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_StudentName, Value, "StudentName", True)
            End Set
        End Property


        Public Property CollegeName As String
            Get
                Return m_CollegeName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_CollegeName, Value, "CollegeName", True)
            End Set
        End Property


        Public Property StateId As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_StateId, Value, "StateId", True)
            End Set
        End Property

        Public Property Limit As Decimal
            Get
                Return m_Limit
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_Limit, Value, "Limit", True)
            End Set
        End Property


        Public Property Premium As Decimal
            Get
                Return m_Premium
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_Premium, Value, "Premium", True)
            End Set
        End Property


        Public Property PremiumAnnual As Decimal
            Get
                Return m_PremiumAnnual
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_PremiumAnnual, Value, "PremiumAnnual", True)
            End Set
        End Property

        Public Property PremiumGuaranteedRatePeriod As Decimal
            Get
                Return m_PremiumGuaranteedRatePeriod
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_PremiumGuaranteedRatePeriod, Value, "PremiumGuaranteedRatePeriod", True)
            End Set
        End Property


        Public Property Calc As String
            Get
                Return m_Calc
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Calc, Value, "Calc", True)
            End Set
        End Property


        ''' <summary>
        ''' Runs just before serialization. An empty or whitespace-only string would otherwise be
        ''' written, because only Nothing counts as the default that EmitDefaultValue False omits.
        ''' For example, a StudentName of "  " becomes Nothing here and is left out of the output.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_StudentName) Then m_StudentName = Nothing
            If String.IsNullOrWhiteSpace(m_CollegeName) Then m_CollegeName = Nothing
            If String.IsNullOrWhiteSpace(m_Calc) Then m_Calc = Nothing

        End Sub

        ''' <summary>
        ''' Runs after serialization and restores String.Empty so the live object keeps non-null
        ''' strings. A StudentName that was "  " therefore ends as "", not as its original
        ''' whitespace.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_StudentName Is Nothing Then m_StudentName = String.Empty
            If m_CollegeName Is Nothing Then m_CollegeName = String.Empty
            If m_Calc Is Nothing Then m_Calc = String.Empty

        End Sub

        ''' <summary>
        ''' Members left out of the input stay Nothing after reading, so this turns them into
        ''' String.Empty, matching a newly constructed object.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_StudentName Is Nothing Then m_StudentName = String.Empty
            If m_CollegeName Is Nothing Then m_CollegeName = String.Empty
            If m_Calc Is Nothing Then m_Calc = String.Empty

        End Sub


    End Class

#End Region

End Namespace
