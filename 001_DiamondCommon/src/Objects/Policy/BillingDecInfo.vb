' Carries billing declaration figures: an installment description and amount, premium totals,
' assessments, surcharges, an OOS flag and a collection of installments. It has no DataTable or
' DataField mapping, so its values come in and go out through serialization and the inherited
' SetFieldValue path that every setter uses. The Installments collection is registered in
' Children, which is built on first read on top of the base class's children, so code that walks
' child objects by name can reach it. Serialization callbacks keep InstallmentDescription as
' String.Empty in memory while leaving a blank one out of the serialized output.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Billing
Imports Diamond.Common.Attributes

Namespace Objects.Policy


    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Partial Public Class BillingDecInfo
        Inherits InsObject

        ''' <summary>
        ''' Only the description needs seeding; the Decimal and Boolean fields already default to
        ''' zero and False.
        ''' </summary>
        Sub New()
            Me.m_InstallmentDescription = String.Empty
        End Sub

        <DataMember(Name:="InstallmentDescription", EmitDefaultValue:=False)>
        Protected m_InstallmentDescription As String
        Public Property InstallmentDescription As String
            Get
                Return Me.m_InstallmentDescription
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_InstallmentDescription, Value, "InstallmentDescription", True)
            End Set
        End Property

        <DataMember(Name:="InstallmentDescriptionAmt", EmitDefaultValue:=False)>
        Protected m_InstallmentDescriptionAmt As Decimal
        Public Property InstallmentDescriptionAmt As Decimal
            Get
                Return Me.m_InstallmentDescriptionAmt
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_InstallmentDescriptionAmt, Value, "InstallmentDescriptionAmt", True)
            End Set
        End Property

        ''' <summary>
        ''' Like the other Decimal members, a zero total is omitted from the output because
        ''' EmitDefaultValue is False. Reading it back yields 0, the type's default, so the value is
        ''' unchanged.
        ''' </summary>
        <DataMember(Name:="TotalPremium", EmitDefaultValue:=False)>
        Protected m_TotalPremium As Decimal
        Public Property TotalPremium As Decimal
            Get
                Return Me.m_TotalPremium
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_TotalPremium, Value, "TotalPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' False is omitted from the output and reads back as False.
        ''' </summary>
        <DataMember(Name:="OOS", EmitDefaultValue:=False)>
        Protected m_OOS As Boolean
        Public Property OOS As Boolean
            Get
                Return Me.m_OOS
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_OOS, Value, "OOS", True)
            End Set
        End Property

        <DataMember(Name:="FLCatastropheFundAssessment", EmitDefaultValue:=False)>
        Protected m_FLCatastropheFundAssessment As Decimal
        Public Property FLCatastropheFundAssessment As Decimal
            Get
                Return Me.m_FLCatastropheFundAssessment
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_FLCatastropheFundAssessment, Value, "FLCatastropheFundAssessment", True)
            End Set
        End Property

        <DataMember(Name:="FLCatastropheFundAssessmentTotal", EmitDefaultValue:=False)>
        Protected m_FLCatastropheFundAssessmentTotal As Decimal
        Public Property FLCatastropheFundAssessmentTotal As Decimal
            Get
                Return Me.m_FLCatastropheFundAssessmentTotal
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_FLCatastropheFundAssessmentTotal, Value, "FLCatastropheFundAssessmentTotal", True)
            End Set
        End Property

        <DataMember(Name:="CitizensAssessment", EmitDefaultValue:=False)>
        Protected m_CitizensAssessment As Decimal
        Public Property CitizensAssessment As Decimal
            Get
                Return Me.m_CitizensAssessment
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CitizensAssessment, Value, "CitizensAssessment", True)
            End Set
        End Property

        <DataMember(Name:="TotalPremiumIncludingAllAssessments", EmitDefaultValue:=False)>
        Protected m_TotalPremiumIncludingAllAssessments As Decimal
        Public Property TotalPremiumIncludingAllAssessments As Decimal
            Get
                Return Me.m_TotalPremiumIncludingAllAssessments
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_TotalPremiumIncludingAllAssessments, Value, "TotalPremiumIncludingAllAssessments", True)
            End Set
        End Property

        Public Property Installments As InsCollection(Of Installment)
            Get
                ' Created on first read, so Children and other callers can add to the collection
                ' without a Nothing check.
                If Me.m_Installments Is Nothing Then
                    Me.m_Installments = New InsCollection(Of Installment)
                End If
                Return Me.m_Installments
            End Get
            Set(ByVal Value As InsCollection(Of Installment))
                ' Unlike the scalar setters, this passes False as the last SetFieldValue argument.
                Me.SetFieldValue(Of InsCollection(Of Installment))(Me.m_Installments, Value, "Installments", False)
            End Set
        End Property

        <DataMember(Name:="MNAntiTheftSurcharge", EmitDefaultValue:=False)>
        Protected m_MNAntiTheftSurcharge As Decimal
        Public Property MNAntiTheftSurcharge As Decimal
            Get
                Return m_MNAntiTheftSurcharge
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_MNAntiTheftSurcharge, value, "MNAntiTheftSurcharge", True)
            End Set
        End Property

        <DataMember(Name:="SurchargeTotalPremium", EmitDefaultValue:=False)>
        Protected m_SurchargeTotalPremium As Decimal
        Public Property SurchargeTotalPremium As Decimal
            Get
                Return m_SurchargeTotalPremium
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_SurchargeTotalPremium, value, "SurchargeTotalPremium", True)
            End Set
        End Property
        ''' <summary>
        ''' Not serialized; after deserialization it is Nothing, and the Children getter rebuilds it
        ''' on the next access.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of BillingDecInfo)
        ''' <summary>
        ''' Although declared down here, this is the field the Installments property reads and
        ''' writes. Its DataMember name matches the key used in Children.
        ''' </summary>
        <DataMember(Name:="Installments", EmitDefaultValue:=False)>
        Protected m_Installments As InsCollection(Of Installment)

        Public Overrides ReadOnly Property Children As Objects.Children
            Get
                ' Built once per instance and cached, so the registration below runs a single
                ' time.
                If m_Children Is Nothing Then
                    ' Wrapping MyBase.Children keeps whatever the base class registers and adds
                    ' this class's entry on top.
                    m_Children = New Children(Of BillingDecInfo)(MyBase.Children)
                    ' The getter goes through the Installments property, so reading the child
                    ' never yields Nothing. The setter also goes through the property, so
                    ' SetFieldValue still runs.
                    m_Children.Add("Installments", Function(x) x.Installments, Sub(x, y) x.Installments = y)
                End If
                Return m_Children
            End Get
        End Property

#Region " Serialization "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' A Nothing or whitespace-only description is replaced with Nothing, so
            ' EmitDefaultValue False drops it from the output; for example, " " is not written at
            ' all.
            If String.IsNullOrWhiteSpace(Me.m_InstallmentDescription) Then
                Me.m_InstallmentDescription = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Puts String.Empty back once writing ends, so the live object matches the
            ' constructor's starting state.
            If m_InstallmentDescription Is Nothing Then
                Me.m_InstallmentDescription = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Constructors do not run when deserializing, so a missing member would otherwise
            ' leave the field Nothing.
            If m_InstallmentDescription Is Nothing Then
                Me.m_InstallmentDescription = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
