' Holds one mine subsidence structure row of a policy detail table and carries it both to the
' database and through data contract serialization. The DataTable attribute ties the class to the
' MineSubsidenceStructure table, keyed by policy, image, location and structure number. Each
' field's DataField names its column, and its DataMember names its serialized element. Every
' property setter hands the new value to the inherited SetFieldValue along with a member name, and
' the two IdValue getters create an empty IdValue on first read so callers never receive Nothing.
' The three serialization callbacks run around a write or read to keep blank strings out of the
' output and to put String.Empty back afterwards.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

    ''' <summary>
    ''' Represents a mine subsidence structure object associated with an insurance policy.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "MineSubsidenceStructure", "", "policy_id", "policyimage_num", "location_num", "minesubsidencestructure_num")> _
    Public Class MineSubsidenceStructure
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackageUnitNum

#Region "member fields"

        '<Local> policy_id                -- written to policy object
        '<Local> policyimage_num          -- written to policy object 

        <DataField("location_num")> _
        <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> _
        Protected m_LocationNum As Integer

        ''' <summary>
        ''' This is the last key column of the DataTable attribute. It is exposed as UnitNum and
        ''' named by ParentUnitNumPropertyName and ParentUnitNumFieldName, so all three must change
        ''' together if the column or member is renamed.
        ''' </summary>
        <DataField("minesubsidencestructure_num")> _
        <DataMember(Name:="MineSubsidenceStructureNumber", EmitDefaultValue:=False)> _
        Protected m_MineSubsidenceStructureNumber As IdValue

        <DataField("minesubsidencestructure_display_num")> _
        <DataMember(Name:="MineSubsidenceStructureDisplayNumber", EmitDefaultValue:=False)> _
        Protected m_MineSubsidenceStructureDisplayNumber As Integer

        <DataField("packagepart_num")> _
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Integer

        ''' <summary>
        ''' The package unit number is typed as IdValue like the structure number, and the
        ''' PackageUnitNum getter creates it on demand.
        ''' </summary>
        <DataField("package_unit_num")> _
        <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> _
        Protected m_PackageUnitNum As IdValue

        <DataField("dscr")> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String

        ''' <summary>
        ''' Because EmitDefaultValue is False, a limit or premium of 0 is left out of serialized
        ''' output and reads back as 0, so zero and absent cannot be told apart.
        ''' </summary>
        <DataField("limit")> _
        <DataMember(Name:="Limit", EmitDefaultValue:=False)> _
        Protected m_Limit As Decimal

        <DataField("premium")> _
        <DataMember(Name:="Premium", EmitDefaultValue:=False)> _
        Protected m_Premium As Decimal

        <DataField("calc")> _
        <DataMember(Name:="Calc", EmitDefaultValue:=False)> _
        Protected m_Calc As String

#End Region

#Region "constructors"

        'default constructor
        Public Sub New()

            'initialize defualts
            m_Description = String.Empty

        End Sub

#End Region

#Region "IObjWithUnitNum Methods"

        ''' <summary>
        ''' Returns the DataMember name of m_MineSubsidenceStructureNumber, the field behind
        ''' UnitNum, rather than the name of the UnitNum property itself.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
            Return "MineSubsidenceStructureNumber"
        End Function

        ''' <summary>
        ''' Returns the column that DataField maps to that same field; keep it in step with
        ''' ParentUnitNumPropertyName.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
            Return "minesubsidencestructure_num"
        End Function

        Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        End Sub

#End Region

#Region " public Properties "

        'type Integer
        Public Property LocationNum() As Integer
            Get
                Return m_LocationNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_LocationNum, value, "LocationNum", True)
            End Set
        End Property

        'type IdValue
        Public Property UnitNum() As IdValue Implements IObjWithUnitNum.UnitNum
            Get
                ' Lazily creates an empty IdValue, so the getter never returns Nothing, even
                ' before the field is loaded or after deserialization left it unset.
                If m_MineSubsidenceStructureNumber Is Nothing Then
                    m_MineSubsidenceStructureNumber = New IdValue()
                End If
                Return m_MineSubsidenceStructureNumber
            End Get
            Set(value As IdValue)
                ' The name passed is the serialized member name MineSubsidenceStructureNumber, not
                ' UnitNum, which matches what ParentUnitNumPropertyName reports.
                Me.SetFieldValue(m_MineSubsidenceStructureNumber, value, "MineSubsidenceStructureNumber", True)
            End Set
        End Property

        'type Integer
        Public Property DisplayNum() As Integer Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_MineSubsidenceStructureDisplayNumber
            End Get
            Set(ByVal value As Integer)
                ' As with UnitNum, the display number is reported under its field's member name
                ' rather than the property name DisplayNum.
                Me.SetFieldValue(m_MineSubsidenceStructureDisplayNumber, value, "MineSubsidenceStructureDisplayNumber", True)
            End Set
        End Property

        'type Integer
        Public Property PackagePartNum() As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        'type IdValue
        Public Property PackageUnitNum() As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                ' Uses the same lazy creation as UnitNum, so callers can read PackageUnitNum
                ' without a null check.
                If m_PackageUnitNum Is Nothing Then
                    m_PackageUnitNum = New IdValue()
                End If
                Return m_PackageUnitNum
            End Get
            Set(value As IdValue)
                Me.SetFieldValue(m_PackageUnitNum, value, "PackageUnitNum", True)
            End Set
        End Property

        'type String
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        'type Decimal
        Public Property Limit() As Decimal
            Get
                Return m_Limit
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_Limit, value, "Limit", True)
            End Set
        End Property

        'type Decimal
        Public Property Premium() As Decimal
            Get
                Return m_Premium
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(m_Premium, value, "Premium", True)
            End Set
        End Property

        'type String
        Public Property Calc() As String
            Get
                Return m_Calc
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Calc, value, "Calc", True)
            End Set
        End Property
#End Region

#Region " Serialization Methods "

        ''' <summary>
        ''' Callback method invoked before this object gets serialized.
        ''' </summary>
        ''' <param name="context">The streaming context.</param>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)

            'ensure that defaults are set so that the will not be present in the serialized xml
            If String.IsNullOrWhiteSpace(m_Description) Then
                ' Setting the field to Nothing with EmitDefaultValue False drops the element from
                ' the output. Whitespace counts as blank too, so a value of three spaces becomes
                ' String.Empty after OnSerialized runs, not the original spaces.
                m_Description = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Calc) Then
                ' Calc gets no default in the constructor, so it may already be Nothing here; the
                ' same blank rule applies.
                m_Calc = Nothing
            End If

        End Sub


        ''' <summary>
        ''' Callback method invoked after this object gets serialized.
        ''' </summary>
        ''' <param name="context">The streaming context.</param>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)

            'reverse effects of OnSerializing method
            If m_Description Is Nothing Then
                ' Restores the constructor default, so code reading Description after
                ' serialization sees String.Empty rather than Nothing.
                m_Description = String.Empty
            End If
            If m_Calc Is Nothing Then
                ' Calc also ends up as String.Empty here even if it was Nothing before
                ' serializing, since this check cannot tell the two cases apart.
                m_Calc = String.Empty
            End If

        End Sub


        ''' <summary>
        ''' Callback method invoked after this object gets deserialized.
        ''' </summary>
        ''' <param name="context">The streaming context.</param>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            'restore defaults that were left out of the serialized xml
            If m_Description Is Nothing Then
                ' Elements omitted on write arrive as Nothing on read, because data contract
                ' deserialization does not run the constructor; this puts the String.Empty
                ' defaults back.
                m_Description = String.Empty
            End If
            If m_Calc Is Nothing Then
                m_Calc = String.Empty
            End If

        End Sub

#End Region

    End Class

End Namespace
