' Holds one print location control entry for a policy: copy counts for home office, agent, insured
' and memorandum copies, two rerouted flags and a caption, each a data contract member whose
' setter goes through the inherited SetFieldValue. The DataTable attribute lists three key columns
' ending with printlocationcontrol_num, the field behind PrintLocationControlNum. The
' serialization callbacks keep Caption as Nothing during a write and as an empty string after a
' write or a read.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "PrintLocationControl", "", New String() {"policy_id", "policyimage_num", "printlocationcontrol_num"})> _
    Public Class PrintingControl
        Inherits InsPolicyDetailTableObject

#Region " Class Data "
        ''' <summary>
        ''' Only this field is Protected; the rest are Private, so derived classes reach them only
        ''' through the properties.
        ''' </summary>
        <DataField("printlocationcontrol_num"), DataMember(Name:="PrintLocationControlNum", EmitDefaultValue:=False)> _
        Protected m_PrintLocationControlNum As IdValue
        <DataField("home_office_copy"), DataMember(Name:="HomeOfficeCopy", EmitDefaultValue:=False)> _
        Private m_HomeOfficeCopy As Integer
        <DataField("agent_copy"), DataMember(Name:="AgentCopy", EmitDefaultValue:=False)> _
        Private m_AgentCopy As Integer
        <DataField("insured_copy"), DataMember(Name:="InsuredCopy", EmitDefaultValue:=False)> _
        Private m_InsuredCopy As Integer
        <DataField("memorandum_copy"), DataMember(Name:="MemorandumCopy", EmitDefaultValue:=False)> _
        Private m_MemorandumCopy As Integer
        <DataField("insured_copy_rerouted"), DataMember(Name:="InsuredCopyRerouted", EmitDefaultValue:=False)> _
        Private m_InsuredCopyRerouted As Boolean
        <DataField("memorandum_copy_rerouted"), DataMember(Name:="MemorandumCopyRerouted", EmitDefaultValue:=False)> _
        Private m_MemorandumCopyRerouted As Boolean
        ''' <summary>
        ''' New objects start with an empty caption; a deserialized object skips this initializer,
        ''' which is why OnDeserializedMethod sets the empty string again.
        ''' </summary>
        <DataMember(Name:="Caption", EmitDefaultValue:=False)> _
        Private m_Caption As String = String.Empty
#End Region

        Public Property PrintLocationControlNum() As IdValue
            Get
                ' Creates an IdValue on first access so the getter never returns Nothing. The
                ' serializer reads the field directly, so an instance whose getter was never
                ' called writes no PrintLocationControlNum at all.
                If m_PrintLocationControlNum Is Nothing Then m_PrintLocationControlNum = New IdValue
                Return m_PrintLocationControlNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_PrintLocationControlNum, value, "PrintLocationControlNum", True)
            End Set
        End Property
        Public Property HomeOfficeCopy() As Integer
            Get
                Return m_HomeOfficeCopy
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_HomeOfficeCopy, value, "HomeOfficeCopy", True)
            End Set
        End Property
        Public Property AgentCopy() As Integer
            Get
                Return m_AgentCopy
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AgentCopy, value, "AgentCopy", True)
            End Set
        End Property
        Public Property InsuredCopy() As Integer
            Get
                Return m_InsuredCopy
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_InsuredCopy, value, "InsuredCopy", True)
            End Set
        End Property
        Public Property MemorandumCopy() As Integer
            Get
                Return m_MemorandumCopy
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_MemorandumCopy, value, "MemorandumCopy", True)
            End Set
        End Property
        Public Property InsuredCopyRerouted() As Boolean
            Get
                Return m_InsuredCopyRerouted
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_InsuredCopyRerouted, value, "InsuredCopyRerouted", True)
            End Set
        End Property
        Public Property MemorandumCopyRerouted() As Boolean
            Get
                Return m_MemorandumCopyRerouted
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_MemorandumCopyRerouted, value, "MemorandumCopyRerouted", True)
            End Set
        End Property
        Public Property Caption() As String
            Get
                Return m_Caption
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Caption, value, "Caption", True)
            End Set
        End Property

#Region " Serialization Handlers "
        ''' <summary>
        ''' A blank or whitespace-only caption becomes Nothing so EmitDefaultValue:=False omits it;
        ''' the next handler puts back an empty string, so a caption of a single space ends up
        ''' empty.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_Caption) Then m_Caption = Nothing
        End Sub
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Caption Is Nothing Then m_Caption = String.Empty
        End Sub
        ''' <summary>
        ''' A caption missing from the input stays Nothing after reading; this gives it the same
        ''' empty default that a new object gets.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Caption Is Nothing Then m_Caption = String.Empty
        End Sub
#End Region
    End Class
End Namespace
