' Holds eighteen report header fields as strings, each starting as String.Empty. Every setter
' passes the new value, the property name and True to the inherited SetFieldValue, and every
' getter returns the field as stored. The serializer calls three hooks: before writing, each blank
' field becomes Nothing so EmitDefaultValue:=False drops it; after writing and after reading, each
' Nothing field becomes String.Empty again. A new field needs a declaration, a property and a
' check in all three hooks to get the same handling.
Imports Ralrolor.RuleEngine.Common
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.MVR
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class GeneralReport
        Inherits InsObject

#Region " Class Member Declarations "

        ''' <summary>
        ''' The Name in each DataMember is the element name in the serialized data. Changing it
        ''' stops data written under the old name from being read into the field, even if the field
        ''' and property keep their names.
        ''' </summary>
        <DataMember(Name:="State", Emitdefaultvalue:=False)> Private m_State As String = String.Empty
        <DataMember(Name:="Name", Emitdefaultvalue:=False)> Private m_Name As String = String.Empty
        ''' <summary>
        ''' Street and City are separate members, and each is omitted on its own when blank.
        ''' </summary>
        <DataMember(Name:="Street", Emitdefaultvalue:=False)> Private m_Street As String = String.Empty
        <DataMember(Name:="City", Emitdefaultvalue:=False)> Private m_City As String = String.Empty
        <DataMember(Name:="QuoteBack", Emitdefaultvalue:=False)> Private m_QuoteBack As String = String.Empty
        ''' <summary>
        ''' DriverLicenseNumber, AccountNumber, SSN and DMVNumber are held as text, so leading zeros
        ''' and letters are kept. Nothing here checks their format or length.
        ''' </summary>
        <DataMember(Name:="DriverLicenseNumber", Emitdefaultvalue:=False)> Private m_DriverLicenseNumber As String = String.Empty
        ''' <summary>
        ''' ReportDate is not parsed, and a blank one is simply left out of the output.
        ''' </summary>
        <DataMember(Name:="ReportDate", Emitdefaultvalue:=False)> Private m_ReportDate As String = String.Empty
        <DataMember(Name:="SystemUse", Emitdefaultvalue:=False)> Private m_SystemUse As String = String.Empty
        <DataMember(Name:="AccountNumber", Emitdefaultvalue:=False)> Private m_AccountNumber As String = String.Empty
        ''' <summary>
        ''' SSN is written under the contract name SSN whenever it is not blank, and left out
        ''' entirely when it is.
        ''' </summary>
        <DataMember(Name:="SSN", Emitdefaultvalue:=False)> Private m_SSN As String = String.Empty
        <DataMember(Name:="DMVNumber", Emitdefaultvalue:=False)> Private m_DMVNumber As String = String.Empty
        ''' <summary>
        ''' The contract name, field and property all use the spelling DataOfBirth. Changing any of
        ''' them changes the element name or the public property.
        ''' </summary>
        <DataMember(Name:="DataOfBirth", Emitdefaultvalue:=False)> Private m_DataOfBirth As String = String.Empty
        <DataMember(Name:="Sex", Emitdefaultvalue:=False)> Private m_Sex As String = String.Empty
        ''' <summary>
        ''' Height and Weight are strings, so units and formats are whatever the source supplied. No
        ''' conversion happens in this class.
        ''' </summary>
        <DataMember(Name:="Height", Emitdefaultvalue:=False)> Private m_Height As String = String.Empty
        <DataMember(Name:="Weight", Emitdefaultvalue:=False)> Private m_Weight As String = String.Empty
        <DataMember(Name:="Eyes", Emitdefaultvalue:=False)> Private m_Eyes As String = String.Empty
        <DataMember(Name:="Hair", Emitdefaultvalue:=False)> Private m_Hair As String = String.Empty
        ''' <summary>
        ''' Like the others, Requested defaults to String.Empty, so a newly constructed object reads
        ''' as blank rather than Nothing before any setter or serialization runs.
        ''' </summary>
        <DataMember(Name:="Requested", Emitdefaultvalue:=False)> Private m_Requested As String = String.Empty

#End Region 'Class Member Declarations


#Region " Public Properties "

        '''<summary>Gets or sets the value for State</summary>
        Public Property State() As String
            Get
                Return m_State
            End Get
            Set(ByVal value As String)
                ' The literal "State" must track the property name if the property is renamed,
                ' because the compiler does not check it.
                Me.SetFieldValue(m_State, value, "State", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for Name</summary>
        Public Property Name() As String
            Get
                ' Getters return the raw field. After serialization, a whitespace-only value set
                ' earlier reads as String.Empty.
                Return m_Name
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Name, value, "Name", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for Street</summary>
        Public Property Street() As String
            Get
                Return m_Street
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Street, value, "Street", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for City</summary>
        Public Property City() As String
            Get
                Return m_City
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_City, value, "City", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for QuoteBack</summary>
        Public Property QuoteBack() As String
            Get
                Return m_QuoteBack
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_QuoteBack, value, "QuoteBack", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for DriverLicenseNumber</summary>
        Public Property DriverLicenseNumber() As String
            Get
                Return m_DriverLicenseNumber
            End Get
            Set(ByVal value As String)
                ' This DriverLicenseNumber field is separate from the DriverLicense class, and
                ' setting one does not touch the other.
                Me.SetFieldValue(m_DriverLicenseNumber, value, "DriverLicenseNumber", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for ReportDate</summary>
        Public Property ReportDate() As String
            Get
                Return m_ReportDate
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_ReportDate, value, "ReportDate", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for SystemUse</summary>
        Public Property SystemUse() As String
            Get
                Return m_SystemUse
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_SystemUse, value, "SystemUse", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for AccountNumber</summary>
        Public Property AccountNumber() As String
            Get
                Return m_AccountNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_AccountNumber, value, "AccountNumber", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for SSN</summary>
        Public Property SSN() As String
            Get
                Return m_SSN
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_SSN, value, "SSN", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for DMVNumber</summary>
        Public Property DMVNumber() As String
            Get
                Return m_DMVNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_DMVNumber, value, "DMVNumber", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for DataOfBirth</summary>
        Public Property DataOfBirth() As String
            Get
                Return m_DataOfBirth
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_DataOfBirth, value, "DataOfBirth", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for Sex</summary>
        Public Property Sex() As String
            Get
                Return m_Sex
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Sex, value, "Sex", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for Height</summary>
        Public Property Height() As String
            Get
                Return m_Height
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Height, value, "Height", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for Weight</summary>
        Public Property Weight() As String
            Get
                Return m_Weight
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Weight, value, "Weight", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for Eyes</summary>
        Public Property Eyes() As String
            Get
                Return m_Eyes
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Eyes, value, "Eyes", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for Hair</summary>
        Public Property Hair() As String
            Get
                Return m_Hair
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Hair, value, "Hair", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for Requested</summary>
        Public Property Requested() As String
            Get
                Return m_Requested
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Requested, value, "Requested", True)
            End Set
        End Property
#End Region

#Region " Custom Serialization "

        ''' <summary>
        ''' Before writing, blank fields must be Nothing because EmitDefaultValue:=False omits a
        ''' string only when it is Nothing. For example, with State="OH", Name="  " and the rest
        ''' untouched, State is written, while Name and the sixteen untouched fields become Nothing
        ''' and are left out.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace also returns True for Nothing, so a field already set to Nothing
            ' through a setter stays Nothing.
            If String.IsNullOrWhiteSpace(m_State) Then
                m_State = Nothing
            End If

            ' Each field is checked on its own, with no rule across fields. A record with a Street
            ' but no City writes only Street.
            If String.IsNullOrWhiteSpace(m_Name) Then
                m_Name = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Street) Then
                m_Street = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_City) Then
                m_City = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_QuoteBack) Then
                m_QuoteBack = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_DriverLicenseNumber) Then
                m_DriverLicenseNumber = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ReportDate) Then
                m_ReportDate = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_SystemUse) Then
                m_SystemUse = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_AccountNumber) Then
                m_AccountNumber = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_SSN) Then
                m_SSN = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_DMVNumber) Then
                m_DMVNumber = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_DataOfBirth) Then
                m_DataOfBirth = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Sex) Then
                m_Sex = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Height) Then
                m_Height = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Weight) Then
                m_Weight = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Eyes) Then
                m_Eyes = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Hair) Then
                m_Hair = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Requested) Then
                m_Requested = Nothing
            End If

        End Sub

        ''' <summary>
        ''' This restores the object after writing. In the example above, Name and the sixteen
        ''' untouched fields become String.Empty again while State keeps "OH", and Name does not
        ''' return to "  ". If writing throws, this hook does not run.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' The restore assigns the field directly rather than going through the setter and
            ' SetFieldValue.
            If m_State Is Nothing Then
                m_State = String.Empty
            End If

            If m_Name Is Nothing Then
                m_Name = String.Empty
            End If

            If m_Street Is Nothing Then
                m_Street = String.Empty
            End If

            If m_City Is Nothing Then
                m_City = String.Empty
            End If

            If m_QuoteBack Is Nothing Then
                m_QuoteBack = String.Empty
            End If

            If m_DriverLicenseNumber Is Nothing Then
                m_DriverLicenseNumber = String.Empty
            End If

            If m_ReportDate Is Nothing Then
                m_ReportDate = String.Empty
            End If

            If m_SystemUse Is Nothing Then
                m_SystemUse = String.Empty
            End If

            If m_AccountNumber Is Nothing Then
                m_AccountNumber = String.Empty
            End If

            If m_SSN Is Nothing Then
                m_SSN = String.Empty
            End If

            If m_DMVNumber Is Nothing Then
                m_DMVNumber = String.Empty
            End If

            If m_DataOfBirth Is Nothing Then
                m_DataOfBirth = String.Empty
            End If

            If m_Sex Is Nothing Then
                m_Sex = String.Empty
            End If

            If m_Height Is Nothing Then
                m_Height = String.Empty
            End If

            If m_Weight Is Nothing Then
                m_Weight = String.Empty
            End If

            If m_Eyes Is Nothing Then
                m_Eyes = String.Empty
            End If

            If m_Hair Is Nothing Then
                m_Hair = String.Empty
            End If

            If m_Requested Is Nothing Then
                m_Requested = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' Reading the example output back sets only State. The other seventeen fields arrive as
        ''' Nothing, because missing members are never assigned and field initializers do not run,
        ''' and this hook turns each of them into String.Empty.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_State Is Nothing Then
                m_State = String.Empty
            End If

            If m_Name Is Nothing Then
                m_Name = String.Empty
            End If

            If m_Street Is Nothing Then
                m_Street = String.Empty
            End If

            If m_City Is Nothing Then
                m_City = String.Empty
            End If

            If m_QuoteBack Is Nothing Then
                m_QuoteBack = String.Empty
            End If

            If m_DriverLicenseNumber Is Nothing Then
                m_DriverLicenseNumber = String.Empty
            End If

            If m_ReportDate Is Nothing Then
                m_ReportDate = String.Empty
            End If

            If m_SystemUse Is Nothing Then
                m_SystemUse = String.Empty
            End If

            If m_AccountNumber Is Nothing Then
                m_AccountNumber = String.Empty
            End If

            If m_SSN Is Nothing Then
                m_SSN = String.Empty
            End If

            If m_DMVNumber Is Nothing Then
                m_DMVNumber = String.Empty
            End If

            If m_DataOfBirth Is Nothing Then
                m_DataOfBirth = String.Empty
            End If

            If m_Sex Is Nothing Then
                m_Sex = String.Empty
            End If

            If m_Height Is Nothing Then
                m_Height = String.Empty
            End If

            If m_Weight Is Nothing Then
                m_Weight = String.Empty
            End If

            If m_Eyes Is Nothing Then
                m_Eyes = String.Empty
            End If

            If m_Hair Is Nothing Then
                m_Hair = String.Empty
            End If

            ' Requested is the last of the eighteen checks. A field added to the class needs its
            ' own check in each of the three hooks, or it can stay Nothing after reading.
            If m_Requested Is Nothing Then
                m_Requested = String.Empty
            End If

        End Sub
#End Region

    End Class
End Namespace
