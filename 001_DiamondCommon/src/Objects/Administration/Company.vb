' Holds the main company record: its id and name, a status flag, and a set of codes. The codes are
' NAIC, AM Best, ISO company and office codes, a CLUE source, a Corvel code, a flood quote code
' and a reference. The class derives from Entity and carries an Entity attribute naming name,
' address and phone link types. Each setter forwards the new value and the property name to
' SetFieldValue. The serialization callbacks cover seven of the nine strings and leave CorvelCode
' and FloodQuoteCode as they stand.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Administration

    ''' <summary>
    ''' The contract name is set to AdministrationCompany, so serialized data uses that type name
    ''' instead of Company.
    ''' </summary>
    <Serializable, _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="AdministrationCompany"), _
    Entity("CompanyNameLink", "CompanyAddressLink", "CompanyPhoneLink", "", True, False, True, True, False), _
    DataTable("Connection_Company", "Company", "", "company_id")>
    Public Class Company : Inherits Entity

#Region "Members"

        <DataField("company_id"), DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Protected m_CompanyId As Integer            'Company ID of the main company

        ''' <summary>
        ''' The only string here with no initializer, so CompanyName is Nothing on a new instance
        ''' until it is set or until a serialization callback replaces it.
        ''' </summary>
        <DataField("company_name", True), DataMember(Name:="CompanyName", EmitDefaultValue:=False)> _
        Protected m_CompanyName As String           'Company name of the main company

        <DataField("naic"), DataMember(Name:="Naic", EmitDefaultValue:=False)> _
        Protected m_Naic As String = String.Empty 'National Association of Insurance Commissioners

        ''' <summary>
        ''' The setter does not check the length, so any string is stored. This field and
        ''' FloodQuoteCode are absent from all three callbacks: a blank value is emitted unchanged,
        ''' and a value missing from incoming data stays Nothing.
        ''' </summary>
        <DataField("corvel_code"), DataMember(Name:="CorvelCode", EmitDefaultValue:=False)> _
        Protected m_CorvelCode As String = String.Empty 'This is a 3 charatcer alpha code given to the user and will upload to the backend Corvel system.

        ''' <summary>
        ''' Only a True status is written; False is the default and is omitted, then reads back as
        ''' False.
        ''' </summary>
        <DataField("status"), DataMember(Name:="Status", EmitDefaultValue:=False)> _
        Protected m_Status As Boolean           'Status of the company, True or False

        <DataField("reference"), DataMember(Name:="Reference", EmitDefaultValue:=False)> _
        Protected m_Reference As String = String.Empty          'Reference number not going to be transferred to Ralrolor because of possibility of duplicate reference number

        <DataField("am_best_number"), DataMember(Name:="AmBestNumber", EmitDefaultValue:=False)> _
        Protected m_AmBestNumber As String = String.Empty           'Company's AmBest Number

        <DataField("clue_source"), DataMember(Name:="CLUESource", EmitDefaultValue:=False)> _
        Protected m_CLUESource As String = String.Empty            'CLUESource not current populated but reserved field

        ''' <summary>
        ''' Starts as "" like its neighbours, and with EmitDefaultValue False that "" is still
        ''' written, because only Nothing counts as the default for a string.
        ''' </summary>
        <DataField("flood_quote_code"), DataMember(Name:="FloodQuoteCode", EmitDefaultValue:=False)> _
        Protected m_FloodQuoteCode As String = String.Empty

        <DataField("iso_company_code"), DataMember(Name:="ISOCompanyCode", EmitDefaultValue:=False)> _
        Protected m_ISOCompanyCode As String = String.Empty            'This is the Company's ISO number

        <DataField("iso_office_code"), DataMember(Name:="ISOOfficeCode", EmitDefaultValue:=False)> _
        Protected m_ISOOfficeCode As String = String.Empty            'This is the field related to the company's State.

#End Region 'Members

#Region "Properties"

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                ' The names passed to SetFieldValue in this class are plain literals that match
                ' each property, so a renamed property needs its literal changed by hand.
                SetFieldValue(m_CompanyId, value, "CompanyId")
            End Set
        End Property

        Public Property CompanyName() As String
            Get
                Return m_CompanyName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CompanyName, value, "CompanyName")
            End Set
        End Property

        Public Property Naic() As String
            Get
                Return m_Naic
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Naic, value, "Naic")
            End Set
        End Property

        Public Property CorvelCode() As String
            Get
                Return m_CorvelCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CorvelCode, value, "CorvelCode")
            End Set
        End Property

        Public Property Status() As Boolean
            Get
                Return m_Status
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Status, value, "Status")
            End Set
        End Property
        

        Public Property Reference() As String
            Get
                Return m_Reference
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Reference, value, "Reference")
            End Set
        End Property

        Public Property AmBestNumber() As String
            Get
                Return m_AmBestNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AmBestNumber, value, "AmBestNumber")
            End Set
        End Property

        Public Property CLUESource() As String
            Get
                Return m_CLUESource
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CLUESource, value, "CLUESource")
            End Set
        End Property

        ''' <summary>
        ''' The brackets only escape the identifier; FloodQuoteCode is not a keyword, so callers use
        ''' it as plain FloodQuoteCode.
        ''' </summary>
        Public Property [FloodQuoteCode]() As String
            Get
                Return m_FloodQuoteCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_FloodQuoteCode, value, "FloodQuoteCode")
            End Set
        End Property

        Public Property ISOCompanyCode() As String
            Get
                Return m_ISOCompanyCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ISOCompanyCode, value, "ISOCompanyCode")
            End Set
        End Property

        Public Property ISOOfficeCode() As String
            Get
                Return m_ISOOfficeCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ISOOfficeCode, value, "ISOOfficeCode")
            End Set
        End Property



#End Region 'Properties

#Region "Serialization"

        ''' <summary>
        ''' Only the seven strings listed here are nulled: a Naic of "  " and a Reference of "" are
        ''' both dropped from the output, while a CorvelCode of "  " is still written.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_CompanyName) Then
                m_CompanyName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Naic) Then
                m_Naic = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Reference) Then
                m_Reference = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_AmBestNumber) Then
                m_AmBestNumber = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_CLUESource) Then
                m_CLUESource = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ISOCompanyCode) Then
                m_ISOCompanyCode = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ISOOfficeCode) Then
                m_ISOOfficeCode = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Mirrors the list above field for field; a string added to one callback but not the other
        ''' two would be left Nothing after a write.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If IsNothing(m_CompanyName) Then
                m_CompanyName = String.Empty
            End If

            If IsNothing(m_Naic) Then
                m_Naic = String.Empty
            End If

            If IsNothing(m_Reference) Then
                m_Reference = String.Empty
            End If

            If IsNothing(m_AmBestNumber) Then
                m_AmBestNumber = String.Empty
            End If

            If IsNothing(m_CLUESource) Then
                m_CLUESource = String.Empty
            End If

            If IsNothing(m_ISOCompanyCode) Then
                m_ISOCompanyCode = String.Empty
            End If

            If IsNothing(m_ISOOfficeCode) Then
                m_ISOOfficeCode = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' A data contract read does not run field initializers, so without these checks a missing
        ''' Naic would read back as Nothing even though the field starts as "".
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If IsNothing(m_CompanyName) Then
                m_CompanyName = String.Empty
            End If

            If IsNothing(m_Naic) Then
                m_Naic = String.Empty
            End If

            If IsNothing(m_Reference) Then
                m_Reference = String.Empty
            End If

            If IsNothing(m_AmBestNumber) Then
                m_AmBestNumber = String.Empty
            End If

            If IsNothing(m_CLUESource) Then
                m_CLUESource = String.Empty
            End If

            If IsNothing(m_ISOCompanyCode) Then
                m_ISOCompanyCode = String.Empty
            End If

            If IsNothing(m_ISOOfficeCode) Then
                m_ISOOfficeCode = String.Empty
            End If
        End Sub

#End Region 'Serialization

    End Class 'Company

End Namespace
