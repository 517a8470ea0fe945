' Extends ClaimAI with one integer, the claim control id, mapped to the claimcontrol_id column and
' serialized as ClaimControlId under the contract name ClaimControlAdditionalInterest.
Imports Diamond.Common.Attributes
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Namespace Objects.Claims.ClaimControl
    <Serializable()>
    <DataContract(Name:="ClaimControlAdditionalInterest", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ClaimControlAI
        Inherits ClaimAI

#Region "Data Fields"
        ''' <summary>
        ''' With EmitDefaultValue off, an id of 0 is left out of the serialized output and reads
        ''' back as 0.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer
#End Region

#Region "Constructors"
        Public Sub New()
        End Sub
#End Region

#Region "Properties"

        Public Property ClaimControlId() As Integer
            Get
                Return Me.m_ClaimControlId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Me.m_ClaimControlId, Value, "ClaimControlId", True)
            End Set
        End Property

#End Region
    End Class
End Namespace
