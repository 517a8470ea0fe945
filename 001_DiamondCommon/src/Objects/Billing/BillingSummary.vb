' Holds the three billing collections shown together in the billing summary: summary rows, future
' activities and payments. It exposes them to the InsObject base through a Children registry. Each
' collection getter creates an empty collection on first read, so callers get a collection rather
' than Nothing. Setters hand the new value to the base class's SetFieldValue instead of assigning
' the field directly. The Children property builds its registry once, on first access, adding
' three named entries on top of the base class's children, and each entry reads and writes through
' the public properties.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.ErrorHandling
Imports Diamond.Common.Enums
Imports System.Xml.Serialization
Namespace Objects.Billing
    ''' <summary>
    ''' Represents the Billing Details (grid at the top of the Billing tab)
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.contracts.example/common/objects/1.0")> _
Partial Public Class BillingSummary
        Inherits InsObject
#Region " Summary Billing"
        ''' <summary>
        ''' Marked NonSerialized so binary serialization does not carry the child registry; after
        ''' such deserialization the field is Nothing and the Children getter rebuilds it on next
        ''' access.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of BillingSummary)
        Private m_FutureActivities As InsCollection(Of Billing.FutureActivity)
        Private m_Payments As InsCollection(Of Billing.Payment)
        Private m_Summary As InsCollection(Of Billing.Summary)
        Public Sub New()
        End Sub

        Public Property Summary() As InsCollection(Of Billing.Summary)
            Get
                If m_Summary Is Nothing Then m_Summary = New InsCollection(Of Billing.Summary)()
                Return m_Summary
            End Get
            Set(value As InsCollection(Of Billing.Summary))
                Me.SetFieldValue(Of InsCollection(Of Billing.Summary))(m_Summary, value, "Summary", False)
            End Set
        End Property

        Public Property FutureActivities() As InsCollection(Of Billing.FutureActivity)
            Get
                If m_FutureActivities Is Nothing Then m_FutureActivities = New InsCollection(Of Billing.FutureActivity)()
                Return m_FutureActivities
            End Get
            Set(value As InsCollection(Of Billing.FutureActivity))
                Me.SetFieldValue(Of InsCollection(Of Billing.FutureActivity))(m_FutureActivities, value, "FutureActivities", False)
            End Set
        End Property

        Public Property Payments() As InsCollection(Of Billing.Payment)
            Get
                If m_Payments Is Nothing Then m_Payments = New InsCollection(Of Billing.Payment)()
                Return m_Payments
            End Get
            Set(value As InsCollection(Of Billing.Payment))
                Me.SetFieldValue(Of InsCollection(Of Billing.Payment))(m_Payments, value, "Payments", False)
            End Set
        End Property

#Region "ObjectEvents"
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of BillingSummary)(MyBase.Children)
                    ' Each name string matches the one the property passes to SetFieldValue, and
                    ' because the lambdas go through the properties, reading an entry triggers the
                    ' same lazy creation of an empty collection.
                    m_Children.Add(Of InsCollection(Of Billing.Summary))("Summary", Function(x) x.Summary, Sub(x, y) x.Summary = y)
                    m_Children.Add(Of InsCollection(Of Billing.FutureActivity))("FutureActivities", Function(x) x.FutureActivities, Sub(x, y) x.FutureActivities = y)
                    m_Children.Add(Of InsCollection(Of Billing.Payment))("Payments", Function(x) x.Payments, Sub(x, y) x.Payments = y)
                End If
                Return m_Children
            End Get
        End Property
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        ''' <summary>
        ''' These serialization callbacks are empty, so serializing or deserializing runs no extra
        ''' steps for this class.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
#End Region 'ObjectEvents

#End Region 'Summary Billing
    End Class
End Namespace
