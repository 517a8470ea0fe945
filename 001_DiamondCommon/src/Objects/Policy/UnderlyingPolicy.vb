Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ''' <summary>
    ''' A policy that an umbrella or excess line of business sits over.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable(),
        DataTable("Connection_Company", "UnderlyingPolicy", "", {"policy_id", "policyimage_num", "underlyingpolicy_num"})>
    Public Class UnderlyingPolicy
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithPackagePartNum, Interfaces.IPDetObjWithUnitNum

#Region " Fields "
        ''' <summary>
        ''' Key column and member name must match the last DataTable key column,
        ''' ParentUnitNumFieldName, ParentUnitNumPropertyName and the change name in UnitNum; change
        ''' them together.
        ''' </summary>
        <DataField("underlyingpolicy_num"), DataMember(Name:="UnderlyingPolicyNum", EmitDefaultValue:=False)>
        Protected m_UnderlyingPolicyNum As IdValue

        ''' <summary>
        ''' Zero is omitted from the payload and reads back as 0.
        ''' </summary>
        <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

        ''' <summary>
        ''' A separate Integer from the key UnitNum; setting one never changes the other, and a zero
        ''' id is omitted and reads back as 0.
        ''' </summary>
        <DataField("underlying_policy_id"), DataMember(Name:="UnderlyingPolicyId", EmitDefaultValue:=False)>
        Protected m_UnderlyingPolicyId As Integer

        ''' <summary>
        ''' Starts as String.Empty; blank values are dropped on writing and come back as "" when
        ''' read.
        ''' </summary>
        <DataField("policy_number"), DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Protected m_PolicyNumber As String = String.Empty

        ''' <summary>
        ''' Zero is omitted and reads back as 0, the same as an unset line of business.
        ''' </summary>
        <DataField("lob_id"), DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Protected m_LobId As Integer

#End Region

        ''' <summary>
        ''' Returns the data member name of the key, which is also the change name UnitNum uses.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "UnderlyingPolicyNum"
        End Function

        ''' <summary>
        ''' Column counterpart of "UnderlyingPolicyNum", matching the DataField on
        ''' m_UnderlyingPolicyNum.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "underlyingpolicy_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas As ParentData()) Implements Interfaces.IPDetObjWithUnitNum.SetParentNums
        End Sub

        Public Property UnitNum() As IdValue Implements Interfaces.IPDetObjWithUnitNum.UnitNum
            Get
                ' Lazy creation skips SetFieldValue, so reading UnitNum is not recorded as a
                ' change, yet the field is non-null and serialized afterwards.
                If m_UnderlyingPolicyNum Is Nothing Then m_UnderlyingPolicyNum = New IdValue()
                Return m_UnderlyingPolicyNum
            End Get
            Set(ByVal value As IdValue)
                ' Recorded under "UnderlyingPolicyNum", not "UnitNum".
                SetFieldValue(m_UnderlyingPolicyNum, value, "UnderlyingPolicyNum")
            End Set
        End Property

#Region " Properties "
        Public Property PackagePartNum() As Integer Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum")
            End Set
        End Property

        Public Property UnderlyingPolicyId() As Integer
            Get
                Return m_UnderlyingPolicyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_UnderlyingPolicyId, value, "UnderlyingPolicyId")
            End Set
        End Property

        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                ' Nothing may be set here; the next serialization pass replaces it with
                ' String.Empty.
                SetFieldValue(m_PolicyNumber, value, "PolicyNumber")
            End Set
        End Property

        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_LobId, value, "LobId")
            End Set
        End Property

#End Region

#Region " Serialization Methods "
        ''' <summary>
        ''' Blank strings go out as Nothing, so EmitDefaultValue:=False leaves them out; they read back as "".
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' For example, a PolicyNumber of "  " is written as absent.
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' After writing, the field holds "" rather than Nothing or the original whitespace.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Deserialization skips the field initializer, so an omitted PolicyNumber arrives as
            ' Nothing and is reset here to String.Empty.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        End Sub
#End Region
    End Class

End Namespace
