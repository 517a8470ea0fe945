' Describes a billing cash-in source by its id, its description text and a RequireNum flag, each
' tagged with a DataField name. Getters return the fields, and setters route through the inherited
' SetFieldValue with the wire name and True. The description follows a fixed string lifecycle. The
' constructor sets it to String.Empty, and OnSerializing turns a blank value into Nothing so that
' it is omitted. OnSerialized and OnDeserialized then put String.Empty back.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Xml.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Billing
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class BillingSourceInfo
        Inherits InsObject

#Region " Property Declarations"

        <DataField("requirenum", True)> <DataMember(Name:="RequireNum", EmitDefaultValue:=False)> Protected m_RequireNum As Boolean

        <DataField("billingcashinsource_id", True)> <DataMember(Name:="BillingCashInSourceId", EmitDefaultValue:=False)> Protected m_BillingCashInSourceId As Integer
        ''' <summary>
        ''' The field is spelled with a lowercase c (m_BillingcashInSourceDscr), while the property
        ''' and wire name use BillingCashInSourceDscr, so search by the exact field spelling.
        ''' </summary>
        <DataField("dscr", True)> <DataMember(Name:="BillingCashInSourceDscr", EmitDefaultValue:=False)> Protected m_BillingcashInSourceDscr As String


#End Region

#Region "Constructors"
        ''' <summary>
        ''' Only the string needs an initial value, since RequireNum and the id already start at
        ''' False and 0.
        ''' </summary>
        Public Sub New()
            m_BillingcashInSourceDscr = String.Empty
        End Sub
#End Region

#Region "Public Properties"

        Public Property RequireNum() As Boolean
            Get
                Return m_RequireNum
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(m_RequireNum, Value, "RequireNum", True)
            End Set
        End Property

        Public Property BillingCashInSourceId() As Integer
            Get
                Return m_BillingCashInSourceId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(m_BillingCashInSourceId, Value, "BillingCashInSourceId", True)
            End Set
        End Property

        Public Property BillingCashInSourceDscr() As String
            Get
                Return m_BillingcashInSourceDscr
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_BillingcashInSourceDscr, value, "BillingCashInSourceDscr", True)
            End Set
        End Property

        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' A description of "" or "   " is set to Nothing here so that EmitDefaultValue:=False
            ' leaves it out.
            If String.IsNullOrWhiteSpace(m_BillingcashInSourceDscr) Then m_BillingcashInSourceDscr = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Restores String.Empty right after writing, so whitespace-only text does not survive
            ' a serialization pass.
            If m_BillingcashInSourceDscr Is Nothing Then m_BillingcashInSourceDscr = String.Empty
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Deserialization skips New, so without this step a missing description would stay
            ' Nothing.
            If m_BillingcashInSourceDscr Is Nothing Then m_BillingcashInSourceDscr = String.Empty
        End Sub


#End Region

    End Class
End Namespace
