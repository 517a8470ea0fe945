' Maps one household member row of a policy image to a persisted, data-contract-serializable
' detail object holding a name, a date of birth, a relationship type id and a package part number.
' Its own member number serves as the unit number, and the parent-unit name methods point at that
' same field. Setters write through SetFieldValue. Serialization callbacks replace a blank name
' and an empty date with their Nothing forms while writing and restore them afterwards.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

    ''' <summary>
    ''' Rows are keyed by policy, policy image and member number; member_num is m_HouseholdMemberNum
    ''' below.
    ''' </summary>
    <DataTable("Connection_Company", "HouseholdMembers", "", New String() {"policy_id", "policyimage_num", "member_num"})>
    <Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class HouseholdMember
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackagePartNum
        Implements IPDetObjWithUnitNum

        ''' <summary>
        ''' Only the name gets a default; the member number is created on first read of UnitNum.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            m_MemberName = String.Empty
        End Sub

#Region "DBFields"

        <DataField("member_num")>
        <DataMember(Name:="HouseholdMemberNum", EmitDefaultValue:=False)>
        Protected m_HouseholdMemberNum As IdValue

        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

        <DataField("member_name")>
        <DataMember(Name:="MemberName", EmitDefaultValue:=False)>
        Protected m_MemberName As String

        <DataField("dob")>
        <DataMember(Name:="DOB", EmitDefaultValue:=False)>
        Protected m_DOB As InsDateTime

        <DataField("relationshiptype_id")>
        <DataMember(Name:="RelationshipTypeId", EmitDefaultValue:=False)>
        Protected m_RelationshipTypeId As Integer
#End Region

        ''' <summary>
        ''' Matches the name the UnitNum setter passes to SetFieldValue.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "HouseholdMemberNum"
        End Function


        ''' <summary>
        ''' Same column as the DataField on m_HouseholdMemberNum and the last key column in the
        ''' DataTable attribute.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "member_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub

#Region "DBProperties"

        Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                ' Creates the IdValue on first read, which also covers deserialized instances
                ' where the constructor never ran.
                If m_HouseholdMemberNum Is Nothing Then m_HouseholdMemberNum = New IdValue
                Return m_HouseholdMemberNum
            End Get
            Set(value As IdValue)
                Me.SetFieldValue(Of IdValue)(m_HouseholdMemberNum, value, "HouseholdMemberNum")
            End Set
        End Property

        Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum")
            End Set
        End Property

        Public Property MemberName As String
            Get
                Return m_MemberName
            End Get
            Set(value As String)
                ' Unlike UnitNum, no guard here, so SetFieldValue runs on every assignment.
                Me.SetFieldValue(Of String)(m_MemberName, value, "MemberName")
            End Set
        End Property

        Public Property DOB As InsDateTime
            Get
                Return m_DOB
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_DOB, value, "DOB")
            End Set
        End Property

        Public Property RelationshipTypeId As Integer
            Get
                Return m_RelationshipTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_RelationshipTypeId, value, "RelationshipTypeId")
            End Set
        End Property

#End Region

#Region "Serialization Callbacks"
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            ' A blank or whitespace-only name is set to Nothing, so EmitDefaultValue:=False leaves
            ' it out of the payload.
            If String.IsNullOrWhiteSpace(m_MemberName) Then
                m_MemberName = Nothing
            End If
            ' An empty date is switched to its Nothing state before writing, matching the handling
            ' of the name.
            If m_DOB.IsEmpty() Then
                m_DOB.SetToNothing()
            End If
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' Runs after writing, so in-memory code sees String.Empty again; a name of "  " comes
            ' back as "".
            If m_MemberName Is Nothing Then
                m_MemberName = String.Empty
            End If
            ' Puts a date that was set to Nothing for writing back into its empty state.
            If m_DOB.IsNothing() Then
                m_DOB.SetToEmpty()
            End If
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' A member left out of the payload arrives as Nothing; this normalizes the name to
            ' String.Empty and the date to empty, as they were before serialization.
            If m_MemberName Is Nothing Then
                m_MemberName = String.Empty
            End If
            If m_DOB.IsNothing() Then
                m_DOB.SetToEmpty()
            End If
        End Sub
#End Region
    End Class

End Namespace
