' Defines a serializable record for another member of a policy's household, mapped to the
' OtherMembersHousehold table and exchanged as a data contract. Each scalar property reads its
' protected field and writes through the inherited SetFieldValue, passing the same name as the
' field's DataMember. The member number doubles as the unit number exposed through
' IPDetObjWithPackageUnitNum, so the string methods, UnitNum and the key column all refer to one
' field. The serialization hooks keep the text fields non-null in memory while leaving blank ones
' out of serialized output.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

    ''' <summary>
    ''' Rows are keyed by policy_id, policyimage_num and othermember_num; only the last of these is
    ''' declared in this class, the others coming from the base.
    ''' </summary>
    <Serializable()> <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <DataTable("Connection_Company", "OtherMembersHousehold", "", New String() {"policy_id", "policyimage_num", "othermember_num"})>
    Public Class OtherMembersHousehold
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackageUnitNum

        ''' <summary>
        ''' This field backs UnitNum, and its column name is also the one ParentUnitNumFieldName
        ''' returns.
        ''' </summary>
        <DataField("othermember_num")> <DataMember(Name:="OtherMemberNum", EmitDefaultValue:=False)>
        Protected m_OtherMemberNum As IdValue
        <DataField("othermember_display_num")> <DataMember(Name:="OtherMemberDisplayNum", EmitDefaultValue:=False)>
        Protected m_OtherMemberDisplayNum As Integer
        <DataField("packagepart_num")> <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer
        <DataField("package_unit_num")> <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)>
        Protected m_PackageUnitNum As IdValue
        <DataField("insurancecarrier")> <DataMember(Name:="InsuranceCarrier", EmitDefaultValue:=False)>
        Protected m_InsuranceCarrier As String = String.Empty
        <DataField("relationshiptype_id")> <DataMember(Name:="RelationshipTypeId", EmitDefaultValue:=False)>
        Protected m_RelationshipTypeId As Integer
        <DataField("othermemberremarks")> <DataMember(Name:="OtherMemberRemarks", EmitDefaultValue:=False)>
        Protected m_OtherMemberRemarks As String = String.Empty
        <DataField("limit_dscr")> <DataMember(Name:="LimitDescription", EmitDefaultValue:=False)>
        Protected m_LimitDescription As String = String.Empty
        <DataField("excluded_driver")> <DataMember(Name:="ExcludedDriver", EmitDefaultValue:=False)>
        Protected m_ExcludedDriver As Boolean

        ''' <summary>
        ''' Returns the DataMember name of m_OtherMemberNum; this value and the column name below
        ''' must stay in step with the attributes on that field.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithPackageUnitNum.ParentUnitNumPropertyName
            Return "OtherMemberNum"
        End Function

        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithPackageUnitNum.ParentUnitNumFieldName
            Return "othermember_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub

        Public Property UnitNum() As IdValue Implements IPDetObjWithPackageUnitNum.UnitNum
            Get
                ' Creates an IdValue on first read, so UnitNum never returns Nothing, even when
                ' the field was absent from deserialized data.
                If m_OtherMemberNum Is Nothing Then m_OtherMemberNum = New IdValue
                Return m_OtherMemberNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_OtherMemberNum, value, "OtherMemberNum", True)
            End Set
        End Property
        Public Property DisplayNum() As Integer Implements IPDetObjWithPackageUnitNum.DisplayNum
            Get
                Return m_OtherMemberDisplayNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_OtherMemberDisplayNum, value, "OtherMemberDisplayNum", True)
            End Set
        End Property
        Public Property PackagePartNum() As Integer Implements IPDetObjWithPackageUnitNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property
        Public Property PackageUnitNum() As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                ' Same lazy creation as UnitNum, so PackageUnitNum is never Nothing to callers.
                If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New IdValue
                Return m_PackageUnitNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_PackageUnitNum, value, "PackageUnitNum", True)
            End Set
        End Property
        Public Property InsuranceCarrier() As String
            Get
                Return m_InsuranceCarrier
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_InsuranceCarrier, value, "InsuranceCarrier", True)
            End Set
        End Property
        Public Property RelationshipTypeId() As Integer
            Get
                Return m_RelationshipTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_RelationshipTypeId, value, "RelationshipTypeId", True)
            End Set
        End Property
        Public Property OtherMemberRemarks() As String
            Get
                Return m_OtherMemberRemarks
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_OtherMemberRemarks, value, "OtherMemberRemarks", True)
            End Set
        End Property
        Public Property LimitDescription() As String
            Get
                Return m_LimitDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LimitDescription, value, "LimitDescription", True)
            End Set
        End Property
        Public Property ExcludedDriver() As Boolean
            Get
                Return m_ExcludedDriver
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ExcludedDriver, value, "ExcludedDriver", True)
            End Set
        End Property
        ''' <summary>
        ''' Name carries no DataField, so it is not a column of this table; it travels as a data
        ''' member and is registered as a child below.
        ''' </summary>
        <DataMember(Name:="Name", EmitDefaultValue:=False)> Private m_Name As Name
        Public Property Name() As Name
            Get
                Return m_Name
            End Get
            Set(value As Name)
                ' Unlike every other setter here, this passes False as the last argument of
                ' SetFieldValue.
                SetFieldValue(m_Name, value, "Name", False)
            End Set
        End Property

        <NonSerialized()> Private m_Children As Children(Of OtherMembersHousehold)
        Public Overrides ReadOnly Property Children As Children
            Get
                ' The collection is built once, on first access, on top of the base class's
                ' children. It is marked NonSerialized, so it is rebuilt lazily after binary
                ' deserialization.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of OtherMembersHousehold)(MyBase.Children)

                    ' Registers Name with a getter and setter lambda, so generic code can read or
                    ' replace it through Children without knowing this type.
                    m_Children.Add(Of Name)("Name", Function(x) x.Name, Sub(x, value) x.Name = value)

                End If
                Return m_Children
            End Get
        End Property


#Region "Serialization Handlers"

        ''' <summary>
        ''' Turns blank or whitespace text into Nothing just before writing, so
        ''' EmitDefaultValue:=False omits it. For example, an InsuranceCarrier of "  " is left out
        ''' of the output and reads back as an empty string.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_InsuranceCarrier) Then m_InsuranceCarrier = Nothing
            If String.IsNullOrWhiteSpace(m_OtherMemberRemarks) Then m_OtherMemberRemarks = Nothing
            If String.IsNullOrWhiteSpace(m_LimitDescription) Then m_LimitDescription = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Puts empty strings back once writing ends, so the live object keeps its non-null
            ' text fields after being serialized.
            If m_InsuranceCarrier Is Nothing Then m_InsuranceCarrier = String.Empty
            If m_OtherMemberRemarks Is Nothing Then m_OtherMemberRemarks = String.Empty
            If m_LimitDescription Is Nothing Then m_LimitDescription = String.Empty
        End Sub

        ''' <summary>
        ''' Data-contract deserialization does not run field initializers, so text members missing
        ''' from the payload arrive as Nothing and are reset to empty here.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_InsuranceCarrier Is Nothing Then m_InsuranceCarrier = String.Empty
            If m_OtherMemberRemarks Is Nothing Then m_OtherMemberRemarks = String.Empty
            If m_LimitDescription Is Nothing Then m_LimitDescription = String.Empty
        End Sub

#End Region

    End Class
End Namespace
