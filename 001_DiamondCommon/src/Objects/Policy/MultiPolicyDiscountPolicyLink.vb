' Describes one link from a policy image to another policy, holding the linked policy's id,
' number, status id and LinkedLobId as table-mapped, data-contract-serializable fields. Setters go
' through the inherited SetFieldValue with each member's name, and the unit number is exposed
' through IPDetObjWithUnitNum. The one string field, the linked policy number, is turned to
' Nothing while the object is written and restored to String.Empty afterwards and after
' deserialization.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Objects.Policy

Namespace Objects.Policy
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("Connection_Company", "MultiPolicyDiscountPolicyLink", "", _
    "policy_id", "policyimage_num", "multipolicydiscountpolicylink_num")>
    Public Class MultiPolicyDiscountPolicyLink
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithUnitNum

        ''' <summary>
        ''' Has no initializer, so this stays Nothing until UnitNum is read or set or a value is
        ''' deserialized; read it through UnitNum, which creates it on demand.
        ''' </summary>
        <DataField("multipolicydiscountpolicylink_num")> _
        <DataMember(EmitDefaultValue:=False, Name:="MultiPolicyDiscountPolicyLinkNum")> _
        Protected m_MultiPolicyDiscountPolicyLinkNum As IdValue

        <DataField("linked_policy_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="LinkedPolicyId")> _
        Protected m_LinkedPolicyId As Integer

        <DataField("linked_policy")> _
        <DataMember(EmitDefaultValue:=False, Name:="LinkedPolicyNumber")> _
        Protected m_LinkedPolicyNumber As String = String.Empty

        <DataField("linked_policycurrentstatus_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="LinkedPolicyCurrentStatusId")> _
         Protected m_LinkedPolicyCurrentStatusId As Integer

        <DataField("linked_lob_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="LinkedLobId")> _
         Protected m_LinkedLobId As Integer

        ''' <summary>
        ''' Both names returned here match the data member name and the DataField column of
        ''' m_MultiPolicyDiscountPolicyLinkNum; the result is set by assigning to the function name
        ''' rather than with Return.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumPropertyName
            ParentUnitNumPropertyName = "MultiPolicyDiscountPolicyLinkNum"
        End Function

        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumFieldName
            ParentUnitNumFieldName = "multipolicydiscountpolicylink_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IPDetObjWithUnitNum.SetParentNums
            If parentDatas.Length = 0 Then
                'no op, this is the top of the tree

                Return
            End If

            Throw New NotImplementedException

        End Sub

        ''' <summary>
        ''' Overridable, unlike the other properties, so a subclass can supply its own unit number;
        ''' the base getter creates an IdValue on first read so callers do not get Nothing.
        ''' </summary>
        Public Overridable Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If m_MultiPolicyDiscountPolicyLinkNum Is Nothing Then
                    m_MultiPolicyDiscountPolicyLinkNum = New IdValue
                End If
                Return m_MultiPolicyDiscountPolicyLinkNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_MultiPolicyDiscountPolicyLinkNum, value, "MultiPolicyDiscountPolicyLinkNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The four linked-policy values are independent fields; nothing here checks that
        ''' LinkedPolicyNumber agrees with LinkedPolicyId, and zero ids are left out of the
        ''' serialized form.
        ''' </summary>
        Public Property LinkedPolicyId() As Integer
            Get
                Return m_LinkedPolicyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_LinkedPolicyId, value, "LinkedPolicyId", True)
            End Set
        End Property

        Public Property LinkedPolicyNumber() As String
            Get
                Return m_LinkedPolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(m_LinkedPolicyNumber, value, "LinkedPolicyNumber", True)
            End Set
        End Property

        Public Property LinkedPolicyCurrentStatusId() As Integer
            Get
                Return m_LinkedPolicyCurrentStatusId
            End Get
            Set(value As Integer)
                SetFieldValue(m_LinkedPolicyCurrentStatusId, value, "LinkedPolicyCurrentStatusId", True)
            End Set
        End Property

        Public Property LinkedLobId() As Integer
            Get
                Return m_LinkedLobId
            End Get
            Set(value As Integer)
                SetFieldValue(m_LinkedLobId, value, "LinkedLobId", True)
            End Set
        End Property

#Region " Data Contract "
        ''' <summary>
        ''' A blank or whitespace-only policy number becomes Nothing just before writing so the
        ''' member is omitted; OnSerializedMethod then sets it back, so a number of two spaces ends
        ''' as String.Empty in this instance too.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_LinkedPolicyNumber) Then m_LinkedPolicyNumber = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_LinkedPolicyNumber Is Nothing Then m_LinkedPolicyNumber = String.Empty
        End Sub

        ''' <summary>
        ''' A missing LinkedPolicyNumber member comes back Nothing because initializers are skipped
        ''' on deserialization; String.Empty is restored here.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_LinkedPolicyNumber Is Nothing Then m_LinkedPolicyNumber = String.Empty
        End Sub
#End Region

    End Class

End Namespace
