' Holds one row of tax code data: a tax code, name and code, decimal amounts in columns such as
' fireandalliedperils and vehicle, start and end dates, three type ids and a minimum tax, each
' mapped to a column by DataField and to a message member by DataMember. Setters assign the fields
' directly. The serialization hooks treat the three strings and the two InsDateTime fields alike:
' OnSerializing sets blank strings to Nothing and calls SetToNothing on dates reporting IsEmpty,
' and OnSerialized and OnDeserialized reverse that with String.Empty and SetToEmpty.
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects

    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TaxCodeKY
        Inherits InsObject

#Region " Member Variables "

        ''' <summary>
        ''' None of these DataMember attributes set EmitDefaultValue, so the default of True
        ''' applies: zero amounts and ids are written, and a string set to Nothing by
        ''' OnSerializingMethod is still written as a nil element rather than left out.
        ''' </summary>
        <DataField("taxcode")> _
          <DataMember(Name:="TaxCode")> _
          Protected m_TaxCode As String

      <DataField("name")> _
      <DataMember(Name:="Name")> _
      Protected m_Name As String

        <DataField("code")> _
        <DataMember(Name:="Code")> _
        Protected m_Code As String

        <DataField("fireandalliedperils")> _
        <DataMember(Name:="FireandAlliedPerils")> _
        Protected m_FireandAlliedPerils As Decimal

        <DataField("casualtyliabilityonly")> _
        <DataMember(Name:="CasualtyLiabilityOnly")> _
        Protected m_CasualtyLiabilityOnly As Decimal

        <DataField("vehicle")> _
        <DataMember(Name:="Vehicle")> _
        Protected m_Vehicle As Decimal

        <DataField("inlandmarine")> _
        <DataMember(Name:="InlandMarine")> _
        Protected m_InlandMarine As Decimal

        <DataField("allother")> _
        <DataMember(Name:="AllOther")> _
        Protected m_AllOther As Decimal

        ''' <summary>
        ''' StartDate and EndDate are InsDateTime values; the serialization hooks switch them
        ''' between the states reported by IsEmpty and IsNothing, the same way blank strings are
        ''' switched with Nothing.
        ''' </summary>
        <DataField("start_date")> _
        <DataMember(Name:="StartDate")> _
        Protected m_StartDate As InsDateTime

        <DataField("end_date")> _
        <DataMember(Name:="EndDate")> _
        Protected m_EndDate As InsDateTime

        ''' <summary>
        ''' Each of the three type ids is 0 until set and, with the default EmitDefaultValue, is
        ''' sent even when 0.
        ''' </summary>
        <DataField("taxcodekytype_id")> _
        <DataMember(Name:="TaxCodeKYTypeID")> _
        Protected m_TaxCodeKYTypeID As Integer

        <DataField("commercialcasualtyliability")> _
        <DataMember(Name:="CommercialCasualtyLiability")> _
        Protected m_CommercialCasualtyLiability As Decimal

        <DataField("taxcodekyfootnotetype_id")> _
        <DataMember(Name:="TaxCodeKYFootnoteTypeID")> _
        Protected m_TaxCodeKYFootnoteTypeID As Integer

        <DataField("taxcodekyproducttype_id")> _
        <DataMember(Name:="TaxCodeKYProductTypeID")> _
        Protected m_TaxCodeKYProductTypeID As Integer

        ''' <summary>
        ''' The column is min_tax_amount while the contract member and property are named MinTax.
        ''' </summary>
        <DataField("min_tax_amount")> _
        <DataMember(Name:="MinTax")> _
        Protected m_MinTax As Decimal

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' Setters here store any value, including Nothing, without checks; the hooks are the only
        ''' place the strings get normalized.
        ''' </summary>
        Public Property TaxCode As String
            Get
                Return m_TaxCode
            End Get
            Set(value As String)
                m_TaxCode = value
            End Set
      End Property

      Public Property Name As String
         Get
            Return m_Name
         End Get
         Set(Value As String)
            m_Name = Value
         End Set
      End Property

      Public Property Code As String
         Get
            Return m_Code
         End Get
         Set(Value As String)
            m_Code = Value
         End Set
        End Property

        Public Property FireandAlliedPerils As Decimal
            Get
                Return m_FireandAlliedPerils
            End Get
            Set(value As Decimal)
                m_FireandAlliedPerils = value
            End Set
        End Property

        Public Property CasualtyLiabilityOnly As Decimal
            Get
                Return m_CasualtyLiabilityOnly
            End Get
            Set(value As Decimal)
                m_CasualtyLiabilityOnly = value
            End Set
        End Property

        Public Property Vehicle As Decimal
            Get
                Return m_Vehicle
            End Get
            Set(value As Decimal)
                m_Vehicle = value
            End Set
        End Property

        Public Property InlandMarine As Decimal
            Get
                Return m_InlandMarine
            End Get
            Set(value As Decimal)
                m_InlandMarine = value
            End Set
        End Property

        Public Property AllOther As Decimal
            Get
                Return m_AllOther
            End Get
            Set(value As Decimal)
                m_AllOther = value
            End Set
        End Property

        Public Property StartDate As InsDateTime
            Get
                Return m_StartDate
            End Get
            Set(value As InsDateTime)
                m_StartDate = value
            End Set
        End Property

        Public Property EndDate As InsDateTime
            Get
                Return m_EndDate
            End Get
            Set(value As InsDateTime)
                m_EndDate = value
            End Set
        End Property

        Public Property TaxCodeKYTypeID As Integer
            Get
                Return m_TaxCodeKYTypeID
            End Get
            Set(value As Integer)
                m_TaxCodeKYTypeID = value
            End Set
        End Property

        Public Property CommercialCasualtyLiability As Decimal
            Get
                Return m_CommercialCasualtyLiability
            End Get
            Set(value As Decimal)
                m_CommercialCasualtyLiability = value
            End Set
        End Property

        Public Property TaxCodeKYFootnoteTypeID As Integer
            Get
                Return m_TaxCodeKYFootnoteTypeID
            End Get
            Set(value As Integer)
                m_TaxCodeKYFootnoteTypeID = value
            End Set
        End Property

        Public Property TaxCodeKYProductTypeID As Integer
            Get
                Return m_TaxCodeKYProductTypeID
            End Get
            Set(value As Integer)
                m_TaxCodeKYProductTypeID = value
            End Set
        End Property

        Public Property MinTax As Decimal
            Get
                Return m_MinTax
            End Get
            Set(value As Decimal)
                m_MinTax = value
            End Set
        End Property

#End Region

#Region " Serialization Methods "

        ''' <summary>
        ''' A whitespace-only name such as " " becomes Nothing here and String.Empty in
        ''' OnSerializedMethod, so the sending object loses the original text.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_TaxCode) Then m_TaxCode = Nothing
          If String.IsNullOrWhiteSpace(m_Name) Then m_Name = Nothing
          If String.IsNullOrWhiteSpace(m_Code) Then m_Code = Nothing
          ' An empty date is marked as Nothing for the duration of the pass and set back to empty
          ' by OnSerializedMethod.
          If m_StartDate.IsEmpty Then m_StartDate.SetToNothing()
          If m_EndDate.IsEmpty Then m_EndDate.SetToNothing()
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
          If m_TaxCode Is Nothing Then m_TaxCode = String.Empty
          If m_Name Is Nothing Then m_Name = String.Empty
          If m_Code Is Nothing Then m_Code = String.Empty
          If m_StartDate.IsNothing Then m_StartDate.SetToEmpty()
          If m_EndDate.IsNothing Then m_EndDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' The data contract serializer creates the instance without running constructors, so a
        ''' string member sent as nil arrives as Nothing and is reset here, and a date that arrives
        ''' reporting IsNothing is turned into an empty one with SetToEmpty.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
          If m_TaxCode Is Nothing Then m_TaxCode = String.Empty
          If m_Name Is Nothing Then m_Name = String.Empty
          If m_Code Is Nothing Then m_Code = String.Empty
          If m_StartDate.IsNothing Then m_StartDate.SetToEmpty()
          If m_EndDate.IsNothing Then m_EndDate.SetToEmpty()
        End Sub

#End Region

    End Class

End Namespace
