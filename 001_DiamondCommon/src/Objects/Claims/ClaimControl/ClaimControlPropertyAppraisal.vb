' Specializes the claim control appraisal for a property by adding a claim control property number
' and a reference to another instance of the same type. The DataTable attribute names the
' ClaimAppraisal table and lists claimcontrol_id, claimcontrolproperty_num and claimappraisal_num
' as its columns. Both setters go through the inherited SetFieldValue.
Imports Diamond.Common.Attributes
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Namespace Objects.Claims.ClaimControl
    <Serializable()>
    <DataContract(Name:="ClaimControlPropertyAppraisal", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Diamond", "ClaimAppraisal", "", "claimcontrol_id", "claimcontrolproperty_num", "claimappraisal_num")>
    <KnownType(GetType(ClaimControlPropertyAppraisal))>
    Public Class ClaimControlPropertyAppraisal
        Inherits ClaimControlAppraisal

#Region "Declarations"

        ''' <summary>
        ''' Holds another ClaimControlPropertyAppraisal and has no DataField, so it is not mapped to
        ''' a column. It is serialized as Original only when it is not Nothing, and that instance
        ''' can carry its own Original in turn.
        ''' </summary>
        <DataMember(Name:="Original", EmitDefaultValue:=False)>
        Protected m_Original As ClaimControlPropertyAppraisal

        <DataField("claimcontrolproperty_num")>
        <DataMember(Name:="ClaimControlPropertyNum", EmitDefaultValue:=False)>
        Protected m_ClaimControlPropertyNum As Integer

#End Region

#Region "Constructor"

        Public Sub New()
        End Sub

#End Region

#Region "Properties"
        Public Property Original() As ClaimControlPropertyAppraisal
            Get
                Return Me.m_Original
            End Get
            Set(ByVal Value As ClaimControlPropertyAppraisal)
                Me.SetFieldValue(Me.m_Original, Value, "Original", True)
            End Set
        End Property

        Public Property ClaimControlPropertyNum() As Integer
            Get
                Return Me.m_ClaimControlPropertyNum
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Me.m_ClaimControlPropertyNum, Value, "ClaimControlPropertyNum", True)
            End Set
        End Property

#End Region

    End Class
End Namespace
