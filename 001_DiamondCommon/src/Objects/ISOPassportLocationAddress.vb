' Holds an address together with candidate city and county tax-code entries, and copies a chosen
' pair of them onto an Address. The scalar fields and the two InsCollection lists are exposed
' through properties whose setters go through SetFieldValue, and the Children override registers
' the two lists by name on top of the base class's children. FillAddress copies the scalar fields
' and then calls FillTaxCodesAndMatchCodeOnly, so both read the same cityIndex and countyIndex.
' Three serialization callbacks turn blank strings into Nothing while data-contract output is
' written, and turn Nothing back into String.Empty afterwards and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Partial Public Class ISOPassportLocationAddress
        Inherits InsObject
        Implements Diamond.Common.Objects.Interfaces.ITaxCodeAddress


        <DataField("streetnum")> _
        <DataMember(Name:="StreetNum", EmitDefaultValue:=False)> _
        Private m_StreetNum As String = String.Empty

        <DataField("streetname")> _
        <DataMember(Name:="StreetName", EmitDefaultValue:=False)> _
        Private m_StreetName As String = String.Empty

        <DataField("city")> _
        <DataMember(Name:="City", EmitDefaultValue:=False)> _
        Private m_City As String = String.Empty

        ''' <summary>
        ''' Integer members marked with EmitDefaultValue False are left out of the output when they
        ''' are zero, and they read back as zero.
        ''' </summary>
        <DataField("stateid")> _
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
        Private m_StateId As Integer

        <DataField("zip")> _
        <DataMember(Name:="Zip", EmitDefaultValue:=False)> _
        Private m_Zip As String = String.Empty

        <DataField("county")> _
        <DataMember(Name:="County", EmitDefaultValue:=False)> _
        Private m_County As String = String.Empty

        <DataField("taxcodeaddressmatchtypeid")> _
        <DataMember(Name:="TaxCodeAddressMatchTypeId", EmitDefaultValue:=False)> _
        Private m_TaxCodeAddressMatchTypeId As Integer

        Public Property StreetNum() As String
            Get
                Return m_StreetNum
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_StreetNum, Value, "StreetNum", True)
            End Set
        End Property

        Public Property StreetName() As String
            Get
                Return m_StreetName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_StreetName, Value, "StreetName", True)
            End Set
        End Property

        Public Property City() As String
            Get
                Return m_City
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_City, Value, "City", True)
            End Set
        End Property

        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_StateId, Value, "StateId", True)
            End Set
        End Property

        Public Property Zip() As String
            Get
                Return m_Zip
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Zip, Value, "Zip", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the other string getters, this one never returns Nothing: a null field is
        ''' replaced with String.Empty, stored, and then returned.
        ''' </summary>
        Public Property County() As String
            Get
                If (m_County Is Nothing) Then
                    m_County = String.Empty
                End If
                Return m_County
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_County, Value, "County", True)
            End Set
        End Property

        ''' <summary>
        ''' One candidate city or county entry: FillTaxCodesAndMatchCodeOnly converts TaxCode to an
        ''' Integer, and FillAddress can copy Text over the address's city or county name.
        ''' </summary>
        <Serializable()>
        <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
        Public Class ISOPassportLocationAddressTaxCodeEntity
            Inherits InsObject

            Private m_TaxCode As String
            Private m_Text As String
            Private m_Percentage As Double

            Public Property TaxCode() As String
                Get
                    Return m_TaxCode
                End Get
                Set(ByVal value As String)
                    SetFieldValue(m_TaxCode, value, "TaxCode", True)
                End Set
            End Property

            Public Property Text() As String
                Get
                    Return m_Text
                End Get
                Set(ByVal value As String)
                    SetFieldValue(m_Text, value, "Text", True)
                End Set
            End Property

            Public Property Percentage() As Double
                Get
                    Return m_Percentage
                End Get
                Set(ByVal value As Double)
                    m_Percentage = value
                End Set
            End Property

        End Class

        ''' <summary>
        ''' Created on the first read of Cities rather than at construction; FillAddress and
        ''' FillTaxCodesAndMatchCodeOnly index this field directly, so it must already be filled
        ''' when they run.
        ''' </summary>
        <DataMember(Name:="Cities", EmitDefaultValue:=False)>
        Protected m_Cities As InsCollection(Of ISOPassportLocationAddressTaxCodeEntity)

        Public Property Cities() As InsCollection(Of ISOPassportLocationAddressTaxCodeEntity)
            Get
                If m_Cities Is Nothing Then
                    m_Cities = New InsCollection(Of ISOPassportLocationAddressTaxCodeEntity)()
                End If
                Return m_Cities
            End Get
            Set(ByVal value As InsCollection(Of ISOPassportLocationAddressTaxCodeEntity))
                SetFieldValue(Me.m_Cities, value, "Cities", False)
            End Set
        End Property

        <DataMember(Name:="Counties", EmitDefaultValue:=False)>
        Protected m_Counties As InsCollection(Of ISOPassportLocationAddressTaxCodeEntity)

        Public Property Counties() As InsCollection(Of ISOPassportLocationAddressTaxCodeEntity)
            Get
                If m_Counties Is Nothing Then
                    m_Counties = New InsCollection(Of ISOPassportLocationAddressTaxCodeEntity)()
                End If
                Return m_Counties
            End Get
            Set(ByVal value As InsCollection(Of ISOPassportLocationAddressTaxCodeEntity))
                SetFieldValue(Me.m_Counties, value, "Counties", False)
            End Set
        End Property

        ''' <summary>
        ''' Implements the interface's match type id; FillTaxCodesAndMatchCodeOnly copies this value
        ''' onto the Address unchanged.
        ''' </summary>
        Public Property TaxCodeAddressMatchTypeId() As Integer Implements Diamond.Common.Objects.Interfaces.ITaxCodeAddress.TaxCodeAddressMatchTypeId
            Get
                Return Me.m_TaxCodeAddressMatchTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_TaxCodeAddressMatchTypeId, Value, "TaxCodeAddressMatchTypeId", True)
            End Set
        End Property

        <NonSerialized()> _
        Private m_Children As Children(Of ISOPassportLocationAddress)

        ''' <summary>
        ''' Built once and then cached; the field is NonSerialized, so a binary-deserialized
        ''' instance builds the registry again on first access. Each Add call names a list and
        ''' supplies a getter and a setter lambda, and the registry wraps the children already
        ''' registered by the base class.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of ISOPassportLocationAddress)(MyBase.Children)

                    With m_Children
                        .Add(Of InsCollection(Of ISOPassportLocationAddress.ISOPassportLocationAddressTaxCodeEntity))("Cities", Function(x) x.Cities, Sub(x, y) x.Cities = y)
                    End With

                    With m_Children
                        .Add(Of InsCollection(Of ISOPassportLocationAddress.ISOPassportLocationAddressTaxCodeEntity))("Counties", Function(x) x.Counties, Sub(x, y) x.Counties = y)
                    End With
                End If
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' cityIndex and countyIndex must be valid positions in Cities and Counties, or the
        ''' indexing throws. The scalar copy runs first and the optional replacement runs last, so
        ''' the replacement wins: with cityIndex 1 and replaceCity True, address.City ends up as
        ''' Cities(1).Text rather than the stored City. replaceCounty works the same way for County.
        ''' </summary>
        Public Sub FillAddress(ByRef address As Address, cityIndex As Integer, countyIndex As Integer, Optional ByVal replaceCity As Boolean = False, Optional ByVal replaceCounty As Boolean = False)
            address.HouseNumber = Me.m_StreetNum
            address.StreetName = Me.m_StreetName
            address.City = Me.m_City
            address.StateId = Me.m_StateId
            address.Zip = Me.m_Zip
            address.County = Me.m_County
            FillTaxCodesAndMatchCodeOnly(address, cityIndex, countyIndex)

            If replaceCity = True Then
                address.City = Me.m_Cities(cityIndex).Text
            End If
            If replaceCounty = True Then
                address.County = Me.m_Counties(countyIndex).Text
            End If
        End Sub

        ''' <summary>
        ''' Each selected TaxCode string is converted with CInt, so it must hold a number; for
        ''' example, "0412" becomes 412. The converted code is written to both the code field and
        ''' its user-entry field, and the match type is copied as it is.
        ''' </summary>
        Public Sub FillTaxCodesAndMatchCodeOnly(ByRef address As Address, cityIndex As Integer, countyIndex As Integer)
            address.MunicipalCode = CInt(Me.m_Cities(cityIndex).TaxCode)
            address.MunicipalCodeUserEntry = address.MunicipalCode
            address.CountyCode = CInt(Me.m_Counties(countyIndex).TaxCode)
            address.CountyCodeUserEntry = address.CountyCode
            address.TaxCodeAddressMatchTypeId = Me.TaxCodeAddressMatchTypeId
        End Sub

        ''' <summary>
        ''' With EmitDefaultValue False, a member set to Nothing is left out of the data-contract
        ''' output, so blank or whitespace-only strings are dropped rather than written as empty
        ''' text.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
         Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            If String.IsNullOrWhiteSpace(Me.m_StreetNum) = True Then
                m_StreetNum = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_StreetName) = True Then
                m_StreetName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_City) = True Then
                m_City = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_Zip) = True Then
                m_Zip = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_County) = True Then
                m_County = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and puts String.Empty back in the fields that were nulled above, so
        ''' the object keeps non-null strings in memory. A whitespace-only value such as " " comes
        ''' back as String.Empty, not as the original spaces.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            If Me.m_StreetNum Is Nothing Then
                m_StreetNum = String.Empty
            End If
            If Me.m_StreetName Is Nothing Then
                m_StreetName = String.Empty
            End If
            If Me.m_City Is Nothing Then
                m_City = String.Empty
            End If
            If Me.m_Zip Is Nothing Then
                m_Zip = String.Empty
            End If
            If Me.m_County Is Nothing Then
                m_County = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' Members absent from the incoming data leave their fields as Nothing, because the
        ''' data-contract serializer does not run field initializers; this method restores
        ''' String.Empty for them.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If Me.m_StreetNum Is Nothing Then
                m_StreetNum = String.Empty
            End If
            If Me.m_StreetName Is Nothing Then
                m_StreetName = String.Empty
            End If
            If Me.m_City Is Nothing Then
                m_City = String.Empty
            End If
            If Me.m_Zip Is Nothing Then
                m_Zip = String.Empty
            End If
            If Me.m_County Is Nothing Then
                m_County = String.Empty
            End If

        End Sub

    End Class
End Namespace
