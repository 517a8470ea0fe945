' Vehicle counterpart of the property appraisal: it ties a claim control appraisal to a vehicle
' number in the ClaimAppraisal table, lists claimcontrol_id, claimcontrolvehicle_num and
' claimappraisal_num as its columns, and can hold another instance of itself as Original.
Imports Diamond.Common.Attributes
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Namespace Objects.Claims.ClaimControl
    <Serializable()>
    <DataContract(Name:="ClaimControlVehicleAppraisal", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Diamond", "ClaimAppraisal", "", "claimcontrol_id", "claimcontrolvehicle_num", "claimappraisal_num")>
    <KnownType(GetType(ClaimControlVehicleAppraisal))>
    Public Class ClaimControlVehicleAppraisal
        Inherits ClaimControlAppraisal

#Region "Declarations"
        <DataMember(Name:="Original", EmitDefaultValue:=False)>
        Protected m_Original As ClaimControlVehicleAppraisal

        ''' <summary>
        ''' Declared as Int32, which is the same type as the Integer property that exposes it.
        ''' </summary>
        <DataField("claimcontrolvehicle_num")>
        <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)>
        Protected m_ClaimControlVehicleNum As Int32

#End Region

#Region "Constructor"

        Public Sub New()
        End Sub

#End Region

#Region "Properties"

        Public Property Original() As ClaimControlVehicleAppraisal
            Get
                Return Me.m_Original
            End Get
            Set(ByVal Value As ClaimControlVehicleAppraisal)
                Me.SetFieldValue(Me.m_Original, Value, "Original", True)
            End Set
        End Property

        Public Property ClaimControlVehicleNum() As Integer
            Get
                Return Me.m_ClaimControlVehicleNum
            End Get
            Set(ByVal Value As Integer)
                ' Assigned directly here, whereas the Original setter and the inherited setters
                ' call SetFieldValue, so whatever that routine does is not applied to this number.
                Me.m_ClaimControlVehicleNum = Value
            End Set
        End Property

#End Region

    End Class
End Namespace
