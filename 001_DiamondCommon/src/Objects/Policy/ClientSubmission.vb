' Holds, for one client submission, a default display and validation setting for each entry it
' covers: a question, two clients' personal and commercial details, and mailing, PO box and
' physical addresses. Each setting is a ConfigurationFields object with Show, Required, Message
' and ValidationItemType values, built by a field initializer when the submission is constructed,
' so every instance starts with its own set. Callers can change these objects in place through the
' getters or replace them through the setters. A few plain Boolean and String values sit beside
' them: the NAICS switches, physical-address validation, and configurable header and label text.
' The nested ConfigurationFields class turns a blank message into Nothing just before it is
' serialized, then into an empty string afterwards and after deserialization.
Imports System.Runtime.Serialization

Namespace Objects.Policy
''' <summary>
''' Marked Serializable but not as a data contract, so a formatter that works from fields takes
''' every private field below, including each ConfigurationFields instance and the SignedOnUser
''' reference. For such a formatter to succeed, the objects held in those fields must be
''' serializable too.
''' </summary>
<Serializable()>
Public Class ClientSubmission
    Inherits InsObject

    ''' <summary>
    ''' Only this field of the outer class carries a DataMember attribute. EmitDefaultValue True
    ''' asks a serializer that reads the attribute to write the member even when it holds Nothing.
    ''' The question entry starts shown and optional at ValidationWarning.
    ''' </summary>
    <DataMember(Name:="Question", EmitDefaultValue:=True)>
    Private m_Question As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Question", .ValidationItemType = ValidationItemType.ValidationWarning}

    ''' <summary>
    ''' Like every ConfigurationFields property in this class, the getter returns the stored
    ''' instance itself, so setting Show or Required on the result changes this submission's setting
    ''' directly. The setter only swaps the reference and accepts Nothing, after which the getter
    ''' returns Nothing.
    ''' </summary>
    Public Property Question() As ConfigurationFields
        Get
            Return m_Question
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Question = value
        End Set
    End Property

    ''' <summary>
    ''' Has no initializer, so it stays Nothing until a caller assigns it; nothing in this class
    ''' reads it.
    ''' </summary>
    Private m_SignedOnUser As User

    Public Property SignedOnUser() As User
        Get
            Return m_SignedOnUser
        End Get
        Set(ByVal value As User)
            m_SignedOnUser = value
        End Set
    End Property

    ''' <summary>
    ''' Starts True, unlike the configurable header and label Booleans further down, which start
    ''' False. The class only stores this switch and leaves acting on it to callers.
    ''' </summary>
    Private m_SetDescriptionOfOperationsWithNAICSLookup As Boolean = True

    Public Property SetDescriptionOfOperationsWithNAICSLookup() As Boolean
        Get
            Return m_SetDescriptionOfOperationsWithNAICSLookup
        End Get
        Set(ByVal value As Boolean)
            m_SetDescriptionOfOperationsWithNAICSLookup = value
        End Set
    End Property

    ''' <summary>
    ''' Also starts True. Like the switch above, it is stored here and not read by any code in this
    ''' class.
    ''' </summary>
    Private m_IgnoreRiskGradeOnSelectNaicsCode As Boolean = True

    Public Property IgnoreRiskGradeOnSelectNaicsCode() As Boolean
        Get
            Return m_IgnoreRiskGradeOnSelectNaicsCode
        End Get
        Set(ByVal value As Boolean)
            m_IgnoreRiskGradeOnSelectNaicsCode = value
        End Set
    End Property

    ''' <summary>
    ''' The Client 1 Personal and Commercial entries act as group settings: their messages are
    ''' labels without an "Enter" prefix and they use ValidationWarning, while the individual name
    ''' parts below use ValidationError.
    ''' </summary>
    Private m_Client1NamePersonalName As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Client 1 Personal", .ValidationItemType = ValidationItemType.ValidationWarning}

    Public Property Client1NamePersonalName() As ConfigurationFields
        Get
            Return m_Client1NamePersonalName
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NamePersonalName = value
        End Set
    End Property

    Private m_Client1NameCommercialName As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Client 1 Commercial", .ValidationItemType = ValidationItemType.ValidationWarning}

    Public Property Client1NameCommercialName() As ConfigurationFields
        Get
            Return m_Client1NameCommercialName
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameCommercialName = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the two groups above, this group starts hidden, yet the Client 1 address parts
    ''' further down start shown. Nothing in this class links a group to its parts, so hiding or
    ''' showing one does not change the others.
    ''' </summary>
    Private m_Client1NameAddress As New ConfigurationFields() With {.Show = False, .Required = False, .Message = "Client 1 Address", .ValidationItemType = ValidationItemType.ValidationWarning}

    Public Property Client1NameAddress() As ConfigurationFields
        Get
            Return m_Client1NameAddress
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameAddress = value
        End Set
    End Property

    ''' <summary>
    ''' Required and ValidationItemType are set independently, so an optional entry such as the
    ''' prefix still carries an error-level type. Required alone says whether a value is demanded.
    ''' </summary>
    Private m_Client1NamePrefix As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Prefix", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NamePrefix() As ConfigurationFields
        Get
            Return m_Client1NamePrefix
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NamePrefix = value
        End Set
    End Property

    ''' <summary>
    ''' One of only two Client 1 personal-name parts created with Required True. The Client 2 first
    ''' name is created with Required False, so by default only the first client's name is
    ''' mandatory.
    ''' </summary>
    Private m_Client1NameFirst As New ConfigurationFields() With {.Show = True, .Required = True, .Message = "Enter Client 1 First Name", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NameFirst() As ConfigurationFields
        Get
            Return m_Client1NameFirst
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameFirst = value
        End Set
    End Property

    ''' <summary>
    ''' The middle name is optional, like prefix and suffix, but keeps a ValidationError type and
    ''' its own message in case a caller makes it required.
    ''' </summary>
    Private m_Client1NameMiddle As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Middle Name", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NameMiddle() As ConfigurationFields
        Get
            Return m_Client1NameMiddle
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameMiddle = value
        End Set
    End Property

    ''' <summary>
    ''' With the first name, the only Client 1 personal entries created Required True. Prefix,
    ''' middle, suffix, tax number and the remaining personal details all start optional.
    ''' </summary>
    Private m_Client1NameLast As New ConfigurationFields() With {.Show = True, .Required = True, .Message = "Enter Client 1 Last Name", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NameLast() As ConfigurationFields
        Get
            Return m_Client1NameLast
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameLast = value
        End Set
    End Property

    ''' <summary>
    ''' The suffix closes the personal-name parts and uses the same settings as the prefix: shown,
    ''' optional, ValidationError.
    ''' </summary>
    Private m_Client1NameSuffix As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Suffix", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NameSuffix() As ConfigurationFields
        Get
            Return m_Client1NameSuffix
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameSuffix = value
        End Set
    End Property

    ''' <summary>
    ''' The message names a social security number. The configurable label text further down is a
    ''' separate String, and nothing here copies it into this Message, so changing one leaves the
    ''' other as it was.
    ''' </summary>
    Private m_Client1NamePersonalTaxNumber As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Social Security Number", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NamePersonalTaxNumber() As ConfigurationFields
        Get
            Return m_Client1NamePersonalTaxNumber
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NamePersonalTaxNumber = value
        End Set
    End Property

    ''' <summary>
    ''' Gender and marital status start shown and optional at ValidationError, matching the Client 2
    ''' entries of the same names.
    ''' </summary>
    Private m_Client1NameSex As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Gender", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NameSex() As ConfigurationFields
        Get
            Return m_Client1NameSex
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameSex = value
        End Set
    End Property

    ''' <summary>
    ''' Each entry owns its ConfigurationFields object, so changing this one's Required flag leaves
    ''' the gender entry above untouched.
    ''' </summary>
    Private m_Client1NameMaritalStatus As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Marital Status", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NameMaritalStatus() As ConfigurationFields
        Get
            Return m_Client1NameMaritalStatus
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameMaritalStatus = value
        End Set
    End Property

    ''' <summary>
    ''' The driver licence entries (number, country, state and the licence date further down) all
    ''' start shown and optional at ValidationError, the same as for Client 2.
    ''' </summary>
    Private m_Client1NameLicenseNumber As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Driver License Number", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NameLicenseNumber() As ConfigurationFields
        Get
            Return m_Client1NameLicenseNumber
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameLicenseNumber = value
        End Set
    End Property

    ''' <summary>
    ''' This licence country starts shown, while the ClientAddress, PO box and physical-address
    ''' Country entries start hidden. Hiding one country entry does not hide the others.
    ''' </summary>
    Private m_Client1NameLicenseCountry As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Driver License Country", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NameLicenseCountry() As ConfigurationFields
        Get
            Return m_Client1NameLicenseCountry
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameLicenseCountry = value
        End Set
    End Property

    ''' <summary>
    ''' Licence state and licence country are separate objects, so a caller that requires one must
    ''' set Required on the other separately if both are needed.
    ''' </summary>
    Private m_Client1NameLicenseState As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Driver License State", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NameLicenseState() As ConfigurationFields
        Get
            Return m_Client1NameLicenseState
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameLicenseState = value
        End Set
    End Property

    ''' <summary>
    ''' The birth date sits between the licence state and the licence date, but its settings are
    ''' independent of both.
    ''' </summary>
    Private m_Client1NameBirthDate As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Birth Date", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NameBirthDate() As ConfigurationFields
        Get
            Return m_Client1NameBirthDate
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameBirthDate = value
        End Set
    End Property

    ''' <summary>
    ''' The licence date is configured apart from the other licence entries and, like them, starts
    ''' optional.
    ''' </summary>
    Private m_Client1NameLicenseDate As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Driver License Date", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NameLicenseDate() As ConfigurationFields
        Get
            Return m_Client1NameLicenseDate
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameLicenseDate = value
        End Set
    End Property

    ''' <summary>
    ''' Personal phone and email have commercial counterparts further down. Each is a separate
    ''' object with its own message, so requiring one channel does not require the other.
    ''' </summary>
    Private m_Client1NamePersonalPhone As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Personal Phone", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NamePersonalPhone() As ConfigurationFields
        Get
            Return m_Client1NamePersonalPhone
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NamePersonalPhone = value
        End Set
    End Property

    ''' <summary>
    ''' The personal email starts optional at ValidationError, like the personal phone above.
    ''' </summary>
    Private m_Client1NamePersonalEmail As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Personal Email", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NamePersonalEmail() As ConfigurationFields
        Get
            Return m_Client1NamePersonalEmail
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NamePersonalEmail = value
        End Set
    End Property

    ''' <summary>
    ''' Besides legal entity type, the only Client 1 commercial entry created Required True. The
    ''' Client 2 counterpart starts optional, so by default only the first client must give a
    ''' commercial name.
    ''' </summary>
    Private m_Client1NameCommercialName1 As New ConfigurationFields() With {.Show = True, .Required = True, .Message = "Enter Client 1 Commercial Name", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NameCommercialName1() As ConfigurationFields
        Get
            Return m_Client1NameCommercialName1
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameCommercialName1 = value
        End Set
    End Property

    ''' <summary>
    ''' The second commercial name line is optional, while the first line above is required.
    ''' </summary>
    Private m_Client1NameCommercialName2 As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Commercial Name 2", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NameCommercialName2() As ConfigurationFields
        Get
            Return m_Client1NameCommercialName2
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameCommercialName2 = value
        End Set
    End Property

    ''' <summary>
    ''' Doing-business-as starts shown and optional, with its own message separate from both
    ''' commercial-name lines.
    ''' </summary>
    Private m_Client1NameDoingBusinessAs As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Doing Business As", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NameDoingBusinessAs() As ConfigurationFields
        Get
            Return m_Client1NameDoingBusinessAs
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameDoingBusinessAs = value
        End Set
    End Property

    ''' <summary>
    ''' The commercial tax number has no configurable label fields, unlike the personal tax number,
    ''' which has a visible flag and text further down.
    ''' </summary>
    Private m_Client1NameCommercialTaxNumber As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Commercial Tax Number", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NameCommercialTaxNumber() As ConfigurationFields
        Get
            Return m_Client1NameCommercialTaxNumber
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameCommercialTaxNumber = value
        End Set
    End Property

    ''' <summary>
    ''' Commercial phone and email mirror the personal pair above with the same default settings.
    ''' </summary>
    Private m_Client1NameCommercialPhone As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Commercial Phone", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NameCommercialPhone() As ConfigurationFields
        Get
            Return m_Client1NameCommercialPhone
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameCommercialPhone = value
        End Set
    End Property

    ''' <summary>
    ''' The commercial email starts shown and optional at ValidationError.
    ''' </summary>
    Private m_Client1NameCommercialEmail As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Commercial Email", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NameCommercialEmail() As ConfigurationFields
        Get
            Return m_Client1NameCommercialEmail
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameCommercialEmail = value
        End Set
    End Property

    ''' <summary>
    ''' This Client 1 country entry starts shown at ValidationError, while ClientAddressCountry and
    ''' the other address Country entries start hidden at None.
    ''' </summary>
    Private m_Client1NameCountry As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Country", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NameCountry() As ConfigurationFields
        Get
            Return m_Client1NameCountry
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameCountry = value
        End Set
    End Property

    ''' <summary>
    ''' From house number through county, the Client 1 name-level address parts are all optional and
    ''' use ValidationItemType.None. In the ClientAddress group further down, house number, street,
    ''' city, state and zip start Required True instead.
    ''' </summary>
    Private m_Client1NameHouseNumber As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 House Number", .ValidationItemType = ValidationItemType.None}

    Public Property Client1NameHouseNumber() As ConfigurationFields
        Get
            Return m_Client1NameHouseNumber
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameHouseNumber = value
        End Set
    End Property

    ''' <summary>
    ''' The street name is optional here, but the ClientAddress and physical-address street names
    ''' start required.
    ''' </summary>
    Private m_Client1NameStreetName As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Street Name", .ValidationItemType = ValidationItemType.None}

    Public Property Client1NameStreetName() As ConfigurationFields
        Get
            Return m_Client1NameStreetName
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameStreetName = value
        End Set
    End Property

    ''' <summary>
    ''' The apartment number is optional in every address group in this class.
    ''' </summary>
    Private m_Client1NameApartmentNumber As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Apartment Number", .ValidationItemType = ValidationItemType.None}

    Public Property Client1NameApartmentNumber() As ConfigurationFields
        Get
            Return m_Client1NameApartmentNumber
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameApartmentNumber = value
        End Set
    End Property

    ''' <summary>
    ''' Other info is shown here and in the ClientAddress group, but hidden in the PO box and
    ''' physical-address groups.
    ''' </summary>
    Private m_Client1NameOtherInfo As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Other Info", .ValidationItemType = ValidationItemType.None}

    Public Property Client1NameOtherInfo() As ConfigurationFields
        Get
            Return m_Client1NameOtherInfo
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameOtherInfo = value
        End Set
    End Property

    ''' <summary>
    ''' A name-level post office box entry, separate from the ClientAddressPOBox group further down,
    ''' which has its own required box number.
    ''' </summary>
    Private m_Client1NamePostOfficeBox As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Post Office Box", .ValidationItemType = ValidationItemType.None}

    Public Property Client1NamePostOfficeBox() As ConfigurationFields
        Get
            Return m_Client1NamePostOfficeBox
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NamePostOfficeBox = value
        End Set
    End Property

    ''' <summary>
    ''' City, state and zip are optional at this level; their ClientAddress, PO box and
    ''' physical-address counterparts start Required True.
    ''' </summary>
    Private m_Client1NameCity As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 City", .ValidationItemType = ValidationItemType.None}

    Public Property Client1NameCity() As ConfigurationFields
        Get
            Return m_Client1NameCity
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameCity = value
        End Set
    End Property

    ''' <summary>
    ''' The name-level state starts optional with no validation type, unlike the three address-group
    ''' state entries.
    ''' </summary>
    Private m_Client1NameState As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 State", .ValidationItemType = ValidationItemType.None}

    Public Property Client1NameState() As ConfigurationFields
        Get
            Return m_Client1NameState
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameState = value
        End Set
    End Property

    ''' <summary>
    ''' The name-level zip code is optional, while each address group's zip code starts required.
    ''' </summary>
    Private m_Client1NameZipCode As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Zip Code", .ValidationItemType = ValidationItemType.None}

    Public Property Client1NameZipCode() As ConfigurationFields
        Get
            Return m_Client1NameZipCode
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameZipCode = value
        End Set
    End Property

    ''' <summary>
    ''' County is optional in every address group, including this one.
    ''' </summary>
    Private m_Client1NameCounty As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 County", .ValidationItemType = ValidationItemType.None}

    Public Property Client1NameCounty() As ConfigurationFields
        Get
            Return m_Client1NameCounty
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameCounty = value
        End Set
    End Property

    ''' <summary>
    ''' A group-style entry: a label-like message at ValidationWarning, like the personal and
    ''' commercial group entries near the top.
    ''' </summary>
    Private m_Client1NameVerificationCheckboxes As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Client 1 Verification", .ValidationItemType = ValidationItemType.ValidationWarning}

    Public Property Client1NameVerificationCheckboxes() As ConfigurationFields
        Get
            Return m_Client1NameVerificationCheckboxes
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameVerificationCheckboxes = value
        End Set
    End Property

    ''' <summary>
    ''' The NAICS code entry uses ValidationError, while the NAICS lookup entry below uses
    ''' ValidationWarning. The NAICS switches at the top are plain Booleans and are not tied to
    ''' either entry by any code here.
    ''' </summary>
    Private m_Client1NameNAICS As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 NAICS", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NameNAICS() As ConfigurationFields
        Get
            Return m_Client1NameNAICS
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameNAICS = value
        End Set
    End Property

    ''' <summary>
    ''' Starts shown and optional. Its level differs from the NAICS code entry above, so a caller
    ''' reading ValidationItemType treats the two differently.
    ''' </summary>
    Private m_Client1NameNAICSLookup As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 NAICS Lookup", .ValidationItemType = ValidationItemType.ValidationWarning}

    Public Property Client1NameNAICSLookup() As ConfigurationFields
        Get
            Return m_Client1NameNAICSLookup
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameNAICSLookup = value
        End Set
    End Property

    ''' <summary>
    ''' The SIC entry starts shown and optional, and is independent of the NAICS entries.
    ''' </summary>
    Private m_Client1NameSIC As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 SIC", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NameSIC() As ConfigurationFields
        Get
            Return m_Client1NameSIC
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameSIC = value
        End Set
    End Property

    ''' <summary>
    ''' Created Required True, together with the first and last names and commercial name line one,
    ''' among the Client 1 name entries. Client 2 has no legal entity type entry in this class.
    ''' </summary>
    Private m_Client1NameLegalEntityType As New ConfigurationFields() With {.Show = True, .Required = True, .Message = "Enter Client 1 Legal Entity Type", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NameLegalEntityType() As ConfigurationFields
        Get
            Return m_Client1NameLegalEntityType
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameLegalEntityType = value
        End Set
    End Property

    ''' <summary>
    ''' The other-legal-entity entry is optional by default; nothing here makes it required when a
    ''' legal entity type is chosen.
    ''' </summary>
    Private m_Client1NameOtherLegalEntity As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Other Legal Entity", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NameOtherLegalEntity() As ConfigurationFields
        Get
            Return m_Client1NameOtherLegalEntity
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameOtherLegalEntity = value
        End Set
    End Property

    ''' <summary>
    ''' The description of operations is optional. The SetDescriptionOfOperationsWithNAICSLookup
    ''' switch is stored separately and not read here.
    ''' </summary>
    Private m_Client1NameDescriptionOfOperations As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Description of Operations", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NameDescriptionOfOperations() As ConfigurationFields
        Get
            Return m_Client1NameDescriptionOfOperations
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameDescriptionOfOperations = value
        End Set
    End Property

    ''' <summary>
    ''' Best time to contact and okay to call start shown and optional at ValidationError, the same
    ''' as their Client 2 counterparts.
    ''' </summary>
    Private m_Client1NameBestTime As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Best Time to Contact", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NameBestTime() As ConfigurationFields
        Get
            Return m_Client1NameBestTime
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameBestTime = value
        End Set
    End Property

    ''' <summary>
    ''' Okay to call starts optional, and it stays that way unless a caller changes its Required
    ''' flag.
    ''' </summary>
    Private m_Client1NameOkayToCall As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 1 Okay to Call", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NameOkayToCall() As ConfigurationFields
        Get
            Return m_Client1NameOkayToCall
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameOkayToCall = value
        End Set
    End Property

    ''' <summary>
    ''' Starts hidden and optional even though it carries an error-level type and a message, so it
    ''' has no effect until a caller shows it. The Client 2 counterpart uses a different message.
    ''' </summary>
    Private m_Client1NamePersonalLegalentity As New ConfigurationFields() With {.Show = False, .Required = False, .Message = "Select Legal Entity", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client1NamePersonalLegalentity() As ConfigurationFields
        Get
            Return m_Client1NamePersonalLegalentity
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NamePersonalLegalentity = value
        End Set
    End Property

    ''' <summary>
    ''' The message starts as an empty string. ConfigurationFields turns it into Nothing while it is
    ''' being serialized and back into an empty string afterwards, so readers get empty text rather
    ''' than the "Generic Error" default of a bare ConfigurationFields.
    ''' </summary>
    Private m_Client1NamePersonalOtherLegalEntity As New ConfigurationFields() With {.Show = False, .Required = False, .Message = "", .ValidationItemType = ValidationItemType.None}

    Public Property Client1NamePersonalOtherLegalEntity() As ConfigurationFields
        Get
            Return m_Client1NamePersonalOtherLegalEntity
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NamePersonalOtherLegalEntity = value
        End Set
    End Property

    ''' <summary>
    ''' A plain Boolean that starts False, so the configurable header is off until a caller turns it
    ''' on.
    ''' </summary>
    Private m_Client1NameInsNameConfigurableHeaderVisible As Boolean

    Public Property Client1NameInsNameConfigurableHeaderVisible() As Boolean
        Get
            Return m_Client1NameInsNameConfigurableHeaderVisible
        End Get
        Set(ByVal value As Boolean)
            m_Client1NameInsNameConfigurableHeaderVisible = value
        End Set
    End Property

    ''' <summary>
    ''' Has no initializer, so it stays Nothing until set. The blank-to-Nothing handling of
    ''' ConfigurationFields.Message does not apply to this String.
    ''' </summary>
    Private m_Client1NameInsNameConfigurableHeaderText As String

    Public Property Client1NameInsNameConfigurableHeaderText() As String
        Get
            Return m_Client1NameInsNameConfigurableHeaderText
        End Get
        Set(ByVal value As String)
            m_Client1NameInsNameConfigurableHeaderText = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False. It and the label text below are stored apart from the tax-number entry's own
    ''' Message.
    ''' </summary>
    Private m_Client1NamePersonalTaxNumberConfigurableLabelVisible As Boolean

    Public Property Client1NamePersonalTaxNumberConfigurableLabelVisible() As Boolean
        Get
            Return m_Client1NamePersonalTaxNumberConfigurableLabelVisible
        End Get
        Set(ByVal value As Boolean)
            m_Client1NamePersonalTaxNumberConfigurableLabelVisible = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing until set; a caller that shows the label should assign text first, or it reads
    ''' Nothing.
    ''' </summary>
    Private m_Client1NamePersonalTaxNumberConfigurableLabelText As String

    Public Property Client1NamePersonalTaxNumberConfigurableLabelText() As String
        Get
            Return m_Client1NamePersonalTaxNumberConfigurableLabelText
        End Get
        Set(ByVal value As String)
            m_Client1NamePersonalTaxNumberConfigurableLabelText = value
        End Set
    End Property

    ''' <summary>
    ''' Business start date and years of experience start hidden, optional, with an empty message
    ''' and ValidationItemType.None, so they stay inactive until a caller sets them.
    ''' </summary>
    Private m_Client1NameBusinessStartDate As New ConfigurationFields() With {.Show = False, .Required = False, .Message = "", .ValidationItemType = ValidationItemType.None}

    Public Property Client1NameBusinessStartDate() As ConfigurationFields
        Get
            Return m_Client1NameBusinessStartDate
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameBusinessStartDate = value
        End Set
    End Property

    ''' <summary>
    ''' Configured the same as the business start date above: hidden, with an empty message that
    ''' serialization normalizes.
    ''' </summary>
    Private m_Client1NameYearsOfExperience As New ConfigurationFields() With {.Show = False, .Required = False, .Message = "", .ValidationItemType = ValidationItemType.None}

    Public Property Client1NameYearsOfExperience() As ConfigurationFields
        Get
            Return m_Client1NameYearsOfExperience
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1NameYearsOfExperience = value
        End Set
    End Property

    ''' <summary>
    ''' The group entry for the mailing address: a ValidationWarning with a label-like message, like
    ''' the PO box and physical-address group entries further down.
    ''' </summary>
    Private m_ClientAddressAddress As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client Address", .ValidationItemType = ValidationItemType.ValidationWarning}

    Public Property ClientAddressAddress() As ConfigurationFields
        Get
            Return m_ClientAddressAddress
        End Get
        Set(ByVal value As ConfigurationFields)
            m_ClientAddressAddress = value
        End Set
    End Property

    ''' <summary>
    ''' House number, street, city, state and zip start Required True in this group, but their
    ''' ValidationItemType is None. The required flag and the validation level are kept separately.
    ''' </summary>
    Private m_ClientAddressHouseNumber As New ConfigurationFields() With {.Show = True, .Required = True, .Message = "Enter Client House Number", .ValidationItemType = ValidationItemType.None}

    Public Property ClientAddressHouseNumber() As ConfigurationFields
        Get
            Return m_ClientAddressHouseNumber
        End Get
        Set(ByVal value As ConfigurationFields)
            m_ClientAddressHouseNumber = value
        End Set
    End Property

    ''' <summary>
    ''' The street name is required here, like the house number above.
    ''' </summary>
    Private m_ClientAddressStreetName As New ConfigurationFields() With {.Show = True, .Required = True, .Message = "Enter Client Street Name", .ValidationItemType = ValidationItemType.None}

    Public Property ClientAddressStreetName() As ConfigurationFields
        Get
            Return m_ClientAddressStreetName
        End Get
        Set(ByVal value As ConfigurationFields)
            m_ClientAddressStreetName = value
        End Set
    End Property

    ''' <summary>
    ''' The apartment number stays optional in this group, although its neighbouring parts are
    ''' required.
    ''' </summary>
    Private m_ClientAddressApartmentNumber As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client Apartment Number", .ValidationItemType = ValidationItemType.None}

    Public Property ClientAddressApartmentNumber() As ConfigurationFields
        Get
            Return m_ClientAddressApartmentNumber
        End Get
        Set(ByVal value As ConfigurationFields)
            m_ClientAddressApartmentNumber = value
        End Set
    End Property

    ''' <summary>
    ''' The city is required in this group, unlike the Client 1 name-level city.
    ''' </summary>
    Private m_ClientAddressCity As New ConfigurationFields() With {.Show = True, .Required = True, .Message = "Enter Client City", .ValidationItemType = ValidationItemType.None}

    Public Property ClientAddressCity() As ConfigurationFields
        Get
            Return m_ClientAddressCity
        End Get
        Set(ByVal value As ConfigurationFields)
            m_ClientAddressCity = value
        End Set
    End Property

    ''' <summary>
    ''' The state is required, matching the PO box and physical-address state entries.
    ''' </summary>
    Private m_ClientAddressState As New ConfigurationFields() With {.Show = True, .Required = True, .Message = "Enter Client State", .ValidationItemType = ValidationItemType.None}

    Public Property ClientAddressState() As ConfigurationFields
        Get
            Return m_ClientAddressState
        End Get
        Set(ByVal value As ConfigurationFields)
            m_ClientAddressState = value
        End Set
    End Property

    ''' <summary>
    ''' The county is the only location part of this group besides the apartment number that starts
    ''' optional.
    ''' </summary>
    Private m_ClientAddressCounty As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client County", .ValidationItemType = ValidationItemType.None}

    Public Property ClientAddressCounty() As ConfigurationFields
        Get
            Return m_ClientAddressCounty
        End Get
        Set(ByVal value As ConfigurationFields)
            m_ClientAddressCounty = value
        End Set
    End Property

    ''' <summary>
    ''' The zip code is required here and in the PO box and physical-address groups.
    ''' </summary>
    Private m_ClientAddressZipCode As New ConfigurationFields() With {.Show = True, .Required = True, .Message = "Enter Client Zip Code", .ValidationItemType = ValidationItemType.None}

    Public Property ClientAddressZipCode() As ConfigurationFields
        Get
            Return m_ClientAddressZipCode
        End Get
        Set(ByVal value As ConfigurationFields)
            m_ClientAddressZipCode = value
        End Set
    End Property

    ''' <summary>
    ''' Starts hidden, so the country is not offered for this address by default even though the
    ''' Client 1 name-level country is shown.
    ''' </summary>
    Private m_ClientAddressCountry As New ConfigurationFields() With {.Show = False, .Required = False, .Message = "Enter Client Country", .ValidationItemType = ValidationItemType.None}

    Public Property ClientAddressCountry() As ConfigurationFields
        Get
            Return m_ClientAddressCountry
        End Get
        Set(ByVal value As ConfigurationFields)
            m_ClientAddressCountry = value
        End Set
    End Property

    ''' <summary>
    ''' Shown by default in this group, whereas the PO box and physical-address other-info entries
    ''' start hidden.
    ''' </summary>
    Private m_ClientAddressOtherInfo As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client Other Info", .ValidationItemType = ValidationItemType.None}

    Public Property ClientAddressOtherInfo() As ConfigurationFields
        Get
            Return m_ClientAddressOtherInfo
        End Get
        Set(ByVal value As ConfigurationFields)
            m_ClientAddressOtherInfo = value
        End Set
    End Property

    ''' <summary>
    ''' Rural address, personal mailbox and in-care-of start hidden and optional, so they have no
    ''' effect until a caller shows them.
    ''' </summary>
    Private m_ClientAddressRuralAddress As New ConfigurationFields() With {.Show = False, .Required = False, .Message = "Enter Rural Address", .ValidationItemType = ValidationItemType.None}

    Public Property ClientAddressRuralAddress() As ConfigurationFields
        Get
            Return m_ClientAddressRuralAddress
        End Get
        Set(ByVal value As ConfigurationFields)
            m_ClientAddressRuralAddress = value
        End Set
    End Property

    ''' <summary>
    ''' The personal mailbox entry starts hidden and optional, like the rural address above.
    ''' </summary>
    Private m_ClientAddressPersonalMailbox As New ConfigurationFields() With {.Show = False, .Required = False, .Message = "Enter Personal Mailbox", .ValidationItemType = ValidationItemType.None}

    Public Property ClientAddressPersonalMailbox() As ConfigurationFields
        Get
            Return m_ClientAddressPersonalMailbox
        End Get
        Set(ByVal value As ConfigurationFields)
            m_ClientAddressPersonalMailbox = value
        End Set
    End Property

    ''' <summary>
    ''' The in-care-of entry starts hidden and optional as well.
    ''' </summary>
    Private m_CLientAddressInCareOf As New ConfigurationFields() With {.Show = False, .Required = False, .Message = "Enter CO", .ValidationItemType = ValidationItemType.None}

    Public Property CLientAddressInCareOf() As ConfigurationFields
        Get
            Return m_CLientAddressInCareOf
        End Get
        Set(ByVal value As ConfigurationFields)
            m_CLientAddressInCareOf = value
        End Set
    End Property

    ''' <summary>
    ''' Hidden with an empty message; like the other blank messages, it reads as an empty string
    ''' after a serialization round.
    ''' </summary>
    Private m_ClientAddressTownship As New ConfigurationFields() With {.Show = False, .Required = False, .Message = "", .ValidationItemType = ValidationItemType.None}

    Public Property ClientAddressTownship() As ConfigurationFields
        Get
            Return m_ClientAddressTownship
        End Get
        Set(ByVal value As ConfigurationFields)
            m_ClientAddressTownship = value
        End Set
    End Property

    'POBox
    Private m_ClientAddressPOBoxAddress As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Client POBox", .ValidationItemType = ValidationItemType.ValidationWarning}

    ''' <summary>
    ''' The PO box group entry. It has no house number or street parts; the box number below takes
    ''' their place as the required location part.
    ''' </summary>
    Public Property ClientAddressPOBoxAddress() As ConfigurationFields
        Get
            Return m_ClientAddressPOBoxAddress
        End Get
        Set(ByVal value As ConfigurationFields)
            m_ClientAddressPOBoxAddress = value
        End Set
    End Property

    ''' <summary>
    ''' Required True with ValidationItemType.None, following the same pattern as the required parts
    ''' of the main address group.
    ''' </summary>
    Private m_ClientAddressPOBoxPostOfficeBox As New ConfigurationFields() With {.Show = True, .Required = True, .Message = "Enter Client POBox Number", .ValidationItemType = ValidationItemType.None}

    Public Property ClientAddressPOBoxPostOfficeBox() As ConfigurationFields
        Get
            Return m_ClientAddressPOBoxPostOfficeBox
        End Get
        Set(ByVal value As ConfigurationFields)
            m_ClientAddressPOBoxPostOfficeBox = value
        End Set
    End Property

    ''' <summary>
    ''' City, state and zip are required in the PO box group, as in the other address groups.
    ''' </summary>
    Private m_ClientAddressPOBoxCity As New ConfigurationFields() With {.Show = True, .Required = True, .Message = "Enter Client POBox City", .ValidationItemType = ValidationItemType.None}

    Public Property ClientAddressPOBoxCity() As ConfigurationFields
        Get
            Return m_ClientAddressPOBoxCity
        End Get
        Set(ByVal value As ConfigurationFields)
            m_ClientAddressPOBoxCity = value
        End Set
    End Property

    ''' <summary>
    ''' The PO box state starts required, like its mailing and physical-address counterparts.
    ''' </summary>
    Private m_ClientAddressPOBoxState As New ConfigurationFields() With {.Show = True, .Required = True, .Message = "Enter Client POBox State", .ValidationItemType = ValidationItemType.None}

    Public Property ClientAddressPOBoxState() As ConfigurationFields
        Get
            Return m_ClientAddressPOBoxState
        End Get
        Set(ByVal value As ConfigurationFields)
            m_ClientAddressPOBoxState = value
        End Set
    End Property

    ''' <summary>
    ''' County stays optional here, as in every address group.
    ''' </summary>
    Private m_ClientAddressPOBoxCounty As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client POBox County", .ValidationItemType = ValidationItemType.None}

    Public Property ClientAddressPOBoxCounty() As ConfigurationFields
        Get
            Return m_ClientAddressPOBoxCounty
        End Get
        Set(ByVal value As ConfigurationFields)
            m_ClientAddressPOBoxCounty = value
        End Set
    End Property

    ''' <summary>
    ''' The PO box zip code is required.
    ''' </summary>
    Private m_ClientAddressPOBoxZipCode As New ConfigurationFields() With {.Show = True, .Required = True, .Message = "Enter Client POBox Zip Code", .ValidationItemType = ValidationItemType.None}

    Public Property ClientAddressPOBoxZipCode() As ConfigurationFields
        Get
            Return m_ClientAddressPOBoxZipCode
        End Get
        Set(ByVal value As ConfigurationFields)
            m_ClientAddressPOBoxZipCode = value
        End Set
    End Property

    ''' <summary>
    ''' Country and other info both start hidden in the PO box group. Other info differs from the
    ''' main address group, where it is shown.
    ''' </summary>
    Private m_ClientAddressPOBoxCountry As New ConfigurationFields() With {.Show = False, .Required = False, .Message = "Enter Client POBox Country", .ValidationItemType = ValidationItemType.None}

    Public Property ClientAddressPOBoxCountry() As ConfigurationFields
        Get
            Return m_ClientAddressPOBoxCountry
        End Get
        Set(ByVal value As ConfigurationFields)
            m_ClientAddressPOBoxCountry = value
        End Set
    End Property

    ''' <summary>
    ''' The PO box other-info entry starts hidden and optional.
    ''' </summary>
    Private m_ClientAddressPOBoxOtherInfo As New ConfigurationFields() With {.Show = False, .Required = False, .Message = "Enter Client POBox Other Info", .ValidationItemType = ValidationItemType.None}

    Public Property ClientAddressPOBoxOtherInfo() As ConfigurationFields
        Get
            Return m_ClientAddressPOBoxOtherInfo
        End Get
        Set(ByVal value As ConfigurationFields)
            m_ClientAddressPOBoxOtherInfo = value
        End Set
    End Property

    ''' <summary>
    ''' Wraps the auto-implemented property declared below rather than a private field, so reads and
    ''' writes go through that property's storage.
    ''' </summary>
    Public Property ClientAddressPOBoxTownship() As ConfigurationFields
        Get
            Return m_ClientAddressPOBoxTownship
        End Get
        Set(ByVal value As ConfigurationFields)
            m_ClientAddressPOBoxTownship = value
        End Set
    End Property

    ''' <summary>
    ''' Declared as a public auto-implemented property despite its field-style name, so the same
    ''' instance can be reached both by this name and through ClientAddressPOBoxTownship. Its
    ''' initializer runs at construction like the field initializers, giving a hidden, empty-message
    ''' entry.
    ''' </summary>
    Property m_ClientAddressPOBoxTownship() As New ConfigurationFields() With {.Show = False, .Required = False, .Message = "", .ValidationItemType = ValidationItemType.None}


    'Client1 Physical Address
    Private m_Client1PhysicalAddressAddress As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client Physical Address", .ValidationItemType = ValidationItemType.ValidationWarning}

    ''' <summary>
    ''' The group entry for the Client 1 physical address, at ValidationWarning. Its message refers
    ''' to the client's physical address, while the parts below carry their own messages.
    ''' </summary>
    Public Property Client1PhysicalAddressAddress() As ConfigurationFields
        Get
            Return m_Client1PhysicalAddressAddress
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1PhysicalAddressAddress = value
        End Set
    End Property

    ''' <summary>
    ''' House number, street, city, state and zip start Required True here, matching the
    ''' mailing-address group.
    ''' </summary>
    Private m_Client1PhysicalAddressHouseNumber As New ConfigurationFields() With {.Show = True, .Required = True, .Message = "Enter Client Physical Address House Number", .ValidationItemType = ValidationItemType.None}

    Public Property Client1PhysicalAddressHouseNumber() As ConfigurationFields
        Get
            Return m_Client1PhysicalAddressHouseNumber
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1PhysicalAddressHouseNumber = value
        End Set
    End Property

    ''' <summary>
    ''' The physical-address street name starts required.
    ''' </summary>
    Private m_Client1PhysicalAddressStreetName As New ConfigurationFields() With {.Show = True, .Required = True, .Message = "Enter Client Physical Address Street Name", .ValidationItemType = ValidationItemType.None}

    Public Property Client1PhysicalAddressStreetName() As ConfigurationFields
        Get
            Return m_Client1PhysicalAddressStreetName
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1PhysicalAddressStreetName = value
        End Set
    End Property

    ''' <summary>
    ''' The physical-address apartment number starts optional.
    ''' </summary>
    Private m_Client1PhysicalAddressApartmentNumber As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client Physical Address Apartment Number", .ValidationItemType = ValidationItemType.None}

    Public Property Client1PhysicalAddressApartmentNumber() As ConfigurationFields
        Get
            Return m_Client1PhysicalAddressApartmentNumber
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1PhysicalAddressApartmentNumber = value
        End Set
    End Property

    ''' <summary>
    ''' The physical-address city starts required.
    ''' </summary>
    Private m_Client1PhysicalAddressCity As New ConfigurationFields() With {.Show = True, .Required = True, .Message = "Enter Client Physical Address City", .ValidationItemType = ValidationItemType.None}

    Public Property Client1PhysicalAddressCity() As ConfigurationFields
        Get
            Return m_Client1PhysicalAddressCity
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1PhysicalAddressCity = value
        End Set
    End Property

    ''' <summary>
    ''' The physical-address state starts required.
    ''' </summary>
    Private m_Client1PhysicalAddressState As New ConfigurationFields() With {.Show = True, .Required = True, .Message = "Enter Client Physical Address State", .ValidationItemType = ValidationItemType.None}

    Public Property Client1PhysicalAddressState() As ConfigurationFields
        Get
            Return m_Client1PhysicalAddressState
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1PhysicalAddressState = value
        End Set
    End Property

    ''' <summary>
    ''' The physical-address county starts optional.
    ''' </summary>
    Private m_Client1PhysicalAddressCounty As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client Physical Address County", .ValidationItemType = ValidationItemType.None}

    Public Property Client1PhysicalAddressCounty() As ConfigurationFields
        Get
            Return m_Client1PhysicalAddressCounty
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1PhysicalAddressCounty = value
        End Set
    End Property

    ''' <summary>
    ''' The physical-address zip code starts required.
    ''' </summary>
    Private m_Client1PhysicalAddressZipCode As New ConfigurationFields() With {.Show = True, .Required = True, .Message = "Enter Client Physical Address Zip Code", .ValidationItemType = ValidationItemType.None}

    Public Property Client1PhysicalAddressZipCode() As ConfigurationFields
        Get
            Return m_Client1PhysicalAddressZipCode
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1PhysicalAddressZipCode = value
        End Set
    End Property

    ''' <summary>
    ''' Starts hidden, like the other address Country entries, so the physical address has no
    ''' country entry by default.
    ''' </summary>
    Private m_Client1PhysicalAddressCountry As New ConfigurationFields() With {.Show = False, .Required = False, .Message = "Enter Client Physical Address Country", .ValidationItemType = ValidationItemType.None}

    Public Property Client1PhysicalAddressCountry() As ConfigurationFields
        Get
            Return m_Client1PhysicalAddressCountry
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1PhysicalAddressCountry = value
        End Set
    End Property

    ''' <summary>
    ''' A plain Boolean that starts True and sits among the physical-address entries. This class
    ''' only stores it; whether the required flags above are enforced is left to callers.
    ''' </summary>
    Private m_Client1ValidatePhysicalAddress As Boolean = True

    Public Property Client1ValidatePhysicalAddress() As Boolean
        Get
            Return m_Client1ValidatePhysicalAddress
        End Get
        Set(ByVal value As Boolean)
            m_Client1ValidatePhysicalAddress = value
        End Set
    End Property

    ''' <summary>
    ''' Hidden by default, unlike the mailing-address other-info entry.
    ''' </summary>
    Private m_Client1PhysicalAddressOtherInfo As New ConfigurationFields() With {.Show = False, .Required = False, .Message = "Enter Client Physical Address Other Info", .ValidationItemType = ValidationItemType.None}

    Public Property Client1PhysicalAddressOtherInfo() As ConfigurationFields
        Get
            Return m_Client1PhysicalAddressOtherInfo
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client1PhysicalAddressOtherInfo = value
        End Set
    End Property

    ''' <summary>
    ''' Client 2 entries follow the Client 1 name layout, but their group messages add "Name".
    ''' Client 2 has no address, country, NAICS, SIC, legal entity type or description of operations
    ''' entries in this class.
    ''' </summary>
    Private m_Client2NamePersonalName As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Client 2 Personal Name", .ValidationItemType = ValidationItemType.ValidationWarning}

    Public Property Client2NamePersonalName() As ConfigurationFields
        Get
            Return m_Client2NamePersonalName
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NamePersonalName = value
        End Set
    End Property

    ''' <summary>
    ''' The commercial group entry for Client 2, at ValidationWarning like the personal group above.
    ''' </summary>
    Private m_Client2NameCommercialName As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Client 2 Commercial Name", .ValidationItemType = ValidationItemType.ValidationWarning}

    Public Property Client2NameCommercialName() As ConfigurationFields
        Get
            Return m_Client2NameCommercialName
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NameCommercialName = value
        End Set
    End Property

    ''' <summary>
    ''' The Client 2 prefix uses the same settings as the Client 1 prefix.
    ''' </summary>
    Private m_Client2NamePrefix As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 2 Prefix", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client2NamePrefix() As ConfigurationFields
        Get
            Return m_Client2NamePrefix
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NamePrefix = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the Client 1 first name, this starts Required False, so a submission with a single
    ''' client passes by default without a second name.
    ''' </summary>
    Private m_Client2NameFirst As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 2 First Name", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client2NameFirst() As ConfigurationFields
        Get
            Return m_Client2NameFirst
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NameFirst = value
        End Set
    End Property

    ''' <summary>
    ''' The Client 2 middle name starts shown and optional.
    ''' </summary>
    Private m_Client2NameMiddle As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 2 Middle Name", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client2NameMiddle() As ConfigurationFields
        Get
            Return m_Client2NameMiddle
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NameMiddle = value
        End Set
    End Property

    ''' <summary>
    ''' Also optional, whereas the Client 1 last name is required. In fact every Client 2 entry in
    ''' this class starts Required False.
    ''' </summary>
    Private m_Client2NameLast As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 2 Last Name", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client2NameLast() As ConfigurationFields
        Get
            Return m_Client2NameLast
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NameLast = value
        End Set
    End Property

    ''' <summary>
    ''' The Client 2 suffix starts shown and optional.
    ''' </summary>
    Private m_Client2NameSuffix As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 2 Suffix", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client2NameSuffix() As ConfigurationFields
        Get
            Return m_Client2NameSuffix
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NameSuffix = value
        End Set
    End Property

    ''' <summary>
    ''' The Client 2 tax number has its own configurable label fields near the end of the class,
    ''' which are independent of Client 1's.
    ''' </summary>
    Private m_Client2NamePersonalTaxNumber As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 2 Social Security Number", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client2NamePersonalTaxNumber() As ConfigurationFields
        Get
            Return m_Client2NamePersonalTaxNumber
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NamePersonalTaxNumber = value
        End Set
    End Property

    ''' <summary>
    ''' The Client 2 gender entry starts shown and optional.
    ''' </summary>
    Private m_Client2NameSex As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 2 Gender", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client2NameSex() As ConfigurationFields
        Get
            Return m_Client2NameSex
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NameSex = value
        End Set
    End Property

    ''' <summary>
    ''' The Client 2 marital status entry starts shown and optional.
    ''' </summary>
    Private m_Client2NameMaritalStatus As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 2 Marital Status", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client2NameMaritalStatus() As ConfigurationFields
        Get
            Return m_Client2NameMaritalStatus
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NameMaritalStatus = value
        End Set
    End Property

    ''' <summary>
    ''' The Client 2 licence entries (number, country, state, date) start shown and optional,
    ''' mirroring Client 1.
    ''' </summary>
    Private m_Client2NameLicenseNumber As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 2 Driver License Number", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client2NameLicenseNumber() As ConfigurationFields
        Get
            Return m_Client2NameLicenseNumber
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NameLicenseNumber = value
        End Set
    End Property

    ''' <summary>
    ''' The Client 2 licence country starts shown and optional.
    ''' </summary>
    Private m_Client2NameLicenseCountry As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 2 Driver License Country", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client2NameLicenseCountry() As ConfigurationFields
        Get
            Return m_Client2NameLicenseCountry
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NameLicenseCountry = value
        End Set
    End Property

    ''' <summary>
    ''' The Client 2 licence state starts shown and optional.
    ''' </summary>
    Private m_Client2NameLicenseState As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 2 Driver License State", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client2NameLicenseState() As ConfigurationFields
        Get
            Return m_Client2NameLicenseState
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NameLicenseState = value
        End Set
    End Property

    ''' <summary>
    ''' The Client 2 birth date starts shown and optional.
    ''' </summary>
    Private m_Client2NameBirthDate As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 2 Birth Date", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client2NameBirthDate() As ConfigurationFields
        Get
            Return m_Client2NameBirthDate
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NameBirthDate = value
        End Set
    End Property

    ''' <summary>
    ''' The Client 2 licence date starts shown and optional.
    ''' </summary>
    Private m_Client2NameLicenseDate As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 2 Driver License Date", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client2NameLicenseDate() As ConfigurationFields
        Get
            Return m_Client2NameLicenseDate
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NameLicenseDate = value
        End Set
    End Property

    ''' <summary>
    ''' The Client 2 personal phone and email start optional, like Client 1's.
    ''' </summary>
    Private m_Client2NamePersonalPhone As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 2 Personal Phone", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client2NamePersonalPhone() As ConfigurationFields
        Get
            Return m_Client2NamePersonalPhone
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NamePersonalPhone = value
        End Set
    End Property

    ''' <summary>
    ''' The Client 2 personal email starts shown and optional.
    ''' </summary>
    Private m_Client2NamePersonalEmail As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 2 Personal Email", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client2NamePersonalEmail() As ConfigurationFields
        Get
            Return m_Client2NamePersonalEmail
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NamePersonalEmail = value
        End Set
    End Property

    ''' <summary>
    ''' Optional for Client 2, while the Client 1 commercial name line one is created Required True.
    ''' </summary>
    Private m_Client2NameCommercialName1 As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 2 Commercial Name", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client2NameCommercialName1() As ConfigurationFields
        Get
            Return m_Client2NameCommercialName1
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NameCommercialName1 = value
        End Set
    End Property

    ''' <summary>
    ''' The Client 2 second commercial name line starts optional.
    ''' </summary>
    Private m_Client2NameCommercialName2 As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 2 Commercial Name 2", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client2NameCommercialName2() As ConfigurationFields
        Get
            Return m_Client2NameCommercialName2
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NameCommercialName2 = value
        End Set
    End Property

    ''' <summary>
    ''' The Client 2 doing-business-as entry starts shown and optional.
    ''' </summary>
    Private m_Client2NameDoingBusinessAs As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 2 Doing Business As", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client2NameDoingBusinessAs() As ConfigurationFields
        Get
            Return m_Client2NameDoingBusinessAs
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NameDoingBusinessAs = value
        End Set
    End Property

    ''' <summary>
    ''' The Client 2 commercial tax number starts shown and optional.
    ''' </summary>
    Private m_Client2NameCommercialTaxNumber As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 2 Commercial Tax Number", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client2NameCommercialTaxNumber() As ConfigurationFields
        Get
            Return m_Client2NameCommercialTaxNumber
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NameCommercialTaxNumber = value
        End Set
    End Property

    ''' <summary>
    ''' The Client 2 commercial phone starts shown and optional.
    ''' </summary>
    Private m_Client2NameCommercialPhone As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 2 Commercial Phone", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client2NameCommercialPhone() As ConfigurationFields
        Get
            Return m_Client2NameCommercialPhone
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NameCommercialPhone = value
        End Set
    End Property

    ''' <summary>
    ''' The Client 2 commercial email starts shown and optional.
    ''' </summary>
    Private m_Client2NameCommercialEmail As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 2 Commercial Email", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client2NameCommercialEmail() As ConfigurationFields
        Get
            Return m_Client2NameCommercialEmail
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NameCommercialEmail = value
        End Set
    End Property

    ''' <summary>
    ''' The Client 2 best time to contact starts shown and optional.
    ''' </summary>
    Private m_Client2NameBestTime As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 2 Best Time to Contact", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client2NameBestTime() As ConfigurationFields
        Get
            Return m_Client2NameBestTime
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NameBestTime = value
        End Set
    End Property

    ''' <summary>
    ''' The Client 2 okay-to-call entry starts shown and optional.
    ''' </summary>
    Private m_Client2NameOkayToCall As New ConfigurationFields() With {.Show = True, .Required = False, .Message = "Enter Client 2 Okay to Call", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client2NameOkayToCall() As ConfigurationFields
        Get
            Return m_Client2NameOkayToCall
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NameOkayToCall = value
        End Set
    End Property

    ''' <summary>
    ''' Hidden and optional like the Client 1 counterpart, but its message reads as an "Enter"
    ''' prompt rather than "Select Legal Entity".
    ''' </summary>
    Private m_Client2NamePersonalLegalEntity As New ConfigurationFields() With {.Show = False, .Required = False, .Message = "Enter Client 2 Legal Entity", .ValidationItemType = ValidationItemType.ValidationError}

    Public Property Client2NamePersonalLegalEntity() As ConfigurationFields
        Get
            Return m_Client2NamePersonalLegalEntity
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NamePersonalLegalEntity = value
        End Set
    End Property

    ''' <summary>
    ''' Hidden with an empty message, so after any serialization round its message reads as an empty
    ''' string.
    ''' </summary>
    Private m_Client2NamePersonalOtherLegalEntity As New ConfigurationFields() With {.Show = False, .Required = False, .Message = "", .ValidationItemType = ValidationItemType.None}

    Public Property Client2NamePersonalOtherLegalEntity() As ConfigurationFields
        Get
            Return m_Client2NamePersonalOtherLegalEntity
        End Get
        Set(ByVal value As ConfigurationFields)
            m_Client2NamePersonalOtherLegalEntity = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False, independent of the Client 1 header flag.
    ''' </summary>
    Private m_Client2NameInsNameConfigurableHeaderVisible As Boolean

    Public Property Client2NameInsNameConfigurableHeaderVisible() As Boolean
        Get
            Return m_Client2NameInsNameConfigurableHeaderVisible
        End Get
        Set(ByVal value As Boolean)
            m_Client2NameInsNameConfigurableHeaderVisible = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing until assigned, like the Client 1 header text.
    ''' </summary>
    Private m_Client2NameInsNameConfigurableHeaderText As String

    Public Property Client2NameInsNameConfigurableHeaderText() As String
        Get
            Return m_Client2NameInsNameConfigurableHeaderText
        End Get
        Set(ByVal value As String)
            m_Client2NameInsNameConfigurableHeaderText = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False; it pairs with the label text below.
    ''' </summary>
    Private m_Client2NamePersonalTaxNumberConfigurableLabelVisible As Boolean

    Public Property Client2NamePersonalTaxNumberConfigurableLabelVisible() As Boolean
        Get
            Return m_Client2NamePersonalTaxNumberConfigurableLabelVisible
        End Get
        Set(ByVal value As Boolean)
            m_Client2NamePersonalTaxNumberConfigurableLabelVisible = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing until assigned; separate from the Message of the Client 2 tax-number entry.
    ''' </summary>
    Private m_Client2NamePersonalTaxNumberConfigurableLabelText As String

    Public Property Client2NamePersonalTaxNumberConfigurableLabelText() As String
        Get
            Return m_Client2NamePersonalTaxNumberConfigurableLabelText
        End Get
        Set(ByVal value As String)
            m_Client2NamePersonalTaxNumberConfigurableLabelText = value
        End Set
    End Property

    ''' <summary>
    ''' Nested inside ClientSubmission, so outside code names it
    ''' ClientSubmission.ConfigurationFields. Serializable, so formatters that work from fields take
    ''' its four private fields.
    ''' </summary>
    <Serializable>
    Public Class ConfigurationFields
        ''' <summary>
        ''' EmitDefaultValue False asks a serializer that reads DataMember to leave out a member
        ''' equal to its type's default, so a False Show or Required and a Nothing message may not
        ''' be written at all.
        ''' </summary>
        <DataMember(Name:="Show", EmitDefaultValue:=False)>
        Private m_Show As Boolean = False

        ''' <summary>
        ''' Defaults to False here; every initializer in the outer class sets it explicitly.
        ''' </summary>
        <DataMember(Name:="Required", EmitDefaultValue:=False)>
        Private m_Required As Boolean = False

        ''' <summary>
        ''' "Generic Error" applies only to objects made with the parameterless constructor and no
        ''' initializer. Every entry in the outer class overrides it, and deserialized objects do
        ''' not get it, as the callbacks below show.
        ''' </summary>
        <DataMember(Name:="Message", EmitDefaultValue:=False)>
        Private m_Message As String = "Generic Error"

        ''' <summary>
        ''' Starts at None; every outer-class initializer sets it explicitly.
        ''' </summary>
        <DataMember(Name:="ValidationItemType", EmitDefaultValue:=False)>
        Private m_ValidationItemType As ValidationItemType = ValidationItemType.None

        ''' <summary>
        ''' Needed for the With {...} initializers in the outer class. Those assignments run after
        ''' this constructor, replacing the defaults declared on the fields.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Assigns through the properties, which do no checking, so a Nothing message is stored as
        ''' given until the serialization callbacks change it. No initializer in this class uses
        ''' this overload.
        ''' </summary>
        Public Sub New(ByVal show As Boolean, ByVal required As Boolean, ByVal message As String, validationItemType As ValidationItemType)
            Me.Show = show
            Me.Required = required
            Me.Message = message
            Me.ValidationItemType = validationItemType
        End Sub

        Public Property Show() As Boolean
            Get
                Return m_Show
            End Get
            Set(ByVal value As Boolean)
                m_Show = value
            End Set
        End Property

        Public Property [Required]() As Boolean
            Get
                Return m_Required
            End Get
            Set(ByVal value As Boolean)
                m_Required = value
            End Set
        End Property

        Public Property Message() As String
            Get
                Return m_Message
            End Get
            Set(ByVal value As String)
                m_Message = value
            End Set
        End Property

        Public Property ValidationItemType() As ValidationItemType
            Get
                Return m_ValidationItemType
            End Get
            Set(ByVal value As ValidationItemType)
                m_ValidationItemType = value
            End Set
        End Property

        ''' <summary>
        ''' Writes the flags as T or F and the enum by its name. For example, the Client 1 prefix
        ''' default gives "Show: T, Required: F, Message Enter Client 1 Prefix, Validation
        ''' ValidationError"; note there is no colon after Message or Validation.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("Show: {0}, Required: {1}, Message {2}, Validation {3}", If(m_Show, "T", "F"), If(m_Required, "T", "F"), m_Message, m_ValidationItemType)
        End Function

        ''' <summary>
        ''' Runs just before the object is written. An empty or whitespace-only message, such as the
        ''' "" on the township entries or "   " set by a caller, becomes Nothing, so a serializer
        ''' that honours EmitDefaultValue False can leave Message out.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Message) Then
                m_Message = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and puts an empty string back where the method above left Nothing. A
        ''' "   " message therefore ends as "" in the live object, and a message a caller set to
        ''' Nothing also becomes "" once the object is serialized.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Message Is Nothing Then
                m_Message = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Formatter-based deserialization does not run field initializers, so a message left out
        ''' of the stream stays Nothing rather than "Generic Error". This callback turns it into an
        ''' empty string, matching the state after OnSerializedMethod.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            If m_Message Is Nothing Then
                m_Message = String.Empty
            End If

        End Sub
    End Class


End Class
End Namespace
