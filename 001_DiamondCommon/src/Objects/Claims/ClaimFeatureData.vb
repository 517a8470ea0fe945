' Holds one claim feature as a serializable data contract: the feature itself, its personnel
' assignment, its financials, and collections of activities, underwriting notifications and
' transactions. Every setter passes its field and the property's name to the inherited
' SetFieldValue instead of assigning the field directly. The Children property exposes the same
' six members as named getter and setter pairs, built once per instance starting from the base
' class's children. Of these members only the personnel getter creates its value on demand; the
' others stay Nothing until set.
Imports System.Runtime.Serialization
Imports Diamond.Common.ObjectAPI

Namespace Objects.Claims
    <Serializable,
    DataContract(Name:="ClaimFeatureData", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
    KnownType(GetType(Activity.ClaimActivity)),
    KnownType(GetType(NotifyUnderwriting.NotifyUnderwriting)),
    KnownType(GetType(ClaimTransactionData))>
    Partial Public Class ClaimFeatureData
        Inherits InsObject

        ''' <summary>
        ''' EmitDefaultValue False leaves a member out of the serialized output while it is Nothing,
        ''' so an unset feature, personnel record or financials does not appear at all.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Feature")>
        Protected m_Feature As Feature.FeatureData
        <DataMember(EmitDefaultValue:=False, Name:="ClaimFeaturePersonnelData")>
        Protected m_ClaimFeaturePersonnelData As ClaimFeaturePersonnelData
        <DataMember(EmitDefaultValue:=False, Name:="Financials")>
        Protected m_Financials As Financials

        Public Property Feature As Feature.FeatureData
            Get
                Return m_Feature
            End Get
            Set
                SetFieldValue(Of Feature.FeatureData)(m_Feature, Value, "Feature", False)
            End Set
        End Property

        <DataMember(Name:="Activity", EmitDefaultValue:=False)>
        Protected m_Activity As InsCollection(Of Activity.ClaimActivity)
        ''' <summary>
        ''' Activities associated to this Claim Feature
        ''' </summary>
        Public Property Activity() As InsCollection(Of Activity.ClaimActivity)
            Get
                Return m_Activity
            End Get
            Set(ByVal value As InsCollection(Of Activity.ClaimActivity))
                SetFieldValue(Of InsCollection(Of Activity.ClaimActivity))(m_Activity, value, "Activity", False)
            End Set
        End Property

        <DataMember(Name:="NotifyUnderwriting", EmitDefaultValue:=False)>
        Protected m_NotifyUnderwriting As InsCollection(Of NotifyUnderwriting.NotifyUnderwriting)
        ''' <summary>
        ''' Notify Underwriting associated to this Claim Feature
        ''' </summary>
        Public Property NotifyUnderwriting() As InsCollection(Of NotifyUnderwriting.NotifyUnderwriting)
            Get
                Return m_NotifyUnderwriting
            End Get
            Set(ByVal value As InsCollection(Of NotifyUnderwriting.NotifyUnderwriting))
                SetFieldValue(Of InsCollection(Of NotifyUnderwriting.NotifyUnderwriting))(m_NotifyUnderwriting, value, "NotifyUnderwriting", False)
            End Set
        End Property

        Public Property ClaimFeaturePersonnelData() As ClaimFeaturePersonnelData
            Get
                ' Creates an empty personnel record on first read, so callers and the Children
                ' getter below always get a non-Nothing value; this assignment goes straight to
                ' the field rather than through SetFieldValue.
                If m_ClaimFeaturePersonnelData Is Nothing Then m_ClaimFeaturePersonnelData = New ClaimFeaturePersonnelData

                Return m_ClaimFeaturePersonnelData
            End Get
            Set
                SetFieldValue(Of ClaimFeaturePersonnelData)(m_ClaimFeaturePersonnelData, Value, "ClaimFeaturePersonnelData", False)
            End Set
        End Property

        Public Property Financials() As Financials
            Get
                Return m_Financials
            End Get
            Set
                SetFieldValue(Of Financials)(m_Financials, Value, "Financials", False)
            End Set
        End Property

        <DataMember(Name:="Transaction", EmitDefaultValue:=False)>
        Protected m_Transaction As InsCollection(Of ClaimTransactionData)
        ''' <summary>
        ''' Transactions associated to this Claim Feature.
        ''' </summary>
        Public Property Transaction() As InsCollection(Of ClaimTransactionData)
            Get
                Return m_Transaction
            End Get
            Set(value As InsCollection(Of ClaimTransactionData))
                SetFieldValue(Of InsCollection(Of ClaimTransactionData))(m_Transaction, value, "Transaction", False)
            End Set
        End Property


        ''' <summary>
        ''' Not serialized, so after deserialization this is Nothing and the Children getter
        ''' rebuilds the registry on its next access.
        ''' </summary>
        <System.NonSerialized> Private m_Children As Children(Of ClaimFeatureData)
        Public Overrides ReadOnly Property Children() As Children
            Get
                ' Built only on first access and then cached for the life of the instance,
                ' starting from MyBase.Children.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of ClaimFeatureData)(MyBase.Children)
                    ' Each entry pairs a name with getter and setter lambdas that go through the
                    ' public properties, so writes made via Children still reach SetFieldValue.
                    m_Children.Add(Of Feature.FeatureData)("Feature", Function(x As ClaimFeatureData) x.Feature, Sub(x As ClaimFeatureData, y As Feature.FeatureData) x.Feature = y)
                    m_Children.Add(Of InsCollection(Of Activity.ClaimActivity))("Activity", Function(x As ClaimFeatureData) x.Activity, Sub(x As ClaimFeatureData, y As InsCollection(Of Activity.ClaimActivity)) x.Activity = y)
                    m_Children.Add(Of InsCollection(Of NotifyUnderwriting.NotifyUnderwriting))("NotifyUnderwriting", Function(x As ClaimFeatureData) x.NotifyUnderwriting, Sub(x As ClaimFeatureData, y As InsCollection(Of NotifyUnderwriting.NotifyUnderwriting)) x.NotifyUnderwriting = y)
                    m_Children.Add(Of Financials)("Financials", Function(x As ClaimFeatureData) x.Financials, Sub(x As ClaimFeatureData, y As Financials) x.Financials = y)
                    m_Children.Add(Of InsCollection(Of ClaimTransactionData))("Transaction", Function(x As ClaimFeatureData) x.Transaction, Sub(x As ClaimFeatureData, y As InsCollection(Of ClaimTransactionData)) x.Transaction = y)
                    ' Registered under the key ClaimFeaturePersonnel, not the property or data
                    ' member name ClaimFeaturePersonnelData, so lookups by name must use this
                    ' shorter key; reading through it triggers the property's lazy creation.
                    m_Children.Add(Of ClaimFeaturePersonnelData)("ClaimFeaturePersonnel", Function(x As ClaimFeatureData) x.ClaimFeaturePersonnelData, Sub(x As ClaimFeatureData, y As ClaimFeaturePersonnelData) x.ClaimFeaturePersonnelData = y)
                End If
                Return m_Children
            End Get
        End Property

    End Class
End Namespace
