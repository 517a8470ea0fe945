' Defines the SavePayee messages. RequestData carries the Payee to save, an EftAccount, a
' SaveAttempt value, a digital-payment flag and several claim-related integers, and ResponseData
' returns a ClaimPayeeId with a StatusCode flag. Request wraps RequestData in a message contract
' named SavePayee.Request. Every member uses EmitDefaultValue:=False, so zero integers, False
' flags, a zero-valued SaveAttempt and Nothing objects are omitted and read back as those same
' defaults.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims.Payee
Imports Diamond.Common.Objects.EFT
Namespace ClaimsService.SavePayee
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' SaveAttempt is an enum from Diamond.Common.Enums.Claims. Its member with underlying
        ''' value 0 is the default, so that member is never written.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="SaveAttempt")>
        Private m_SaveAttempt As SaveAttempt

        ''' <summary>
        ''' Payee and EFTAccount start as new objects, so a request built in code can be filled in
        ''' without assigning them first. The data contract serializer does not run these
        ''' initializers when reading, so on the receiving side either one can be Nothing if the
        ''' sender set it to Nothing and it was therefore omitted.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Payee")>
        Private m_Payee As Payee = New Payee()

        ''' <summary>
        ''' New Boolean yields False, the same value the field would have without an initializer.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="SaveForDigitalPaymentOptions")>
        Private m_SaveForDigitalPaymentOptions As Boolean = New Boolean

        <DataMember(EmitDefaultValue:=False, Name:="EFTAccount")>
        Private m_EFTAccount As EftAccount = New EftAccount()

        ''' <summary>
        ''' ClaimPayeeEntrySourceId, VersionId, ClaimControlId, ClaimantNum, ClaimFeatureNum and
        ''' ClaimTransactionNum are plain Integers. Any of them left at 0 is omitted, and the
        ''' receiver sees 0 either way.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimPayeeEntrySourceId")>
        Private m_ClaimPayeeEntrySourceId As Integer

        <DataMember(EmitDefaultValue:=False, Name:="VersionId")>
        Private m_VersionId As Integer

        <DataMember(EmitDefaultValue:=False, Name:="ClaimControlId")>
        Private m_ClaimControlId As Integer

        <DataMember(EmitDefaultValue:=False, Name:="ClaimantNum")>
        Private m_ClaimantNum As Integer

        <DataMember(EmitDefaultValue:=False, Name:="ClaimFeatureNum")>
        Private m_ClaimFeatureNum As Integer

        <DataMember(EmitDefaultValue:=False, Name:="ClaimTransactionNum")>
        Private m_ClaimTransactionNum As Integer


        Public Property SaveAttempt As SaveAttempt
            Get
                Return Me.m_SaveAttempt
            End Get
            Set(value As SaveAttempt)
                Me.m_SaveAttempt = value
            End Set
        End Property

        ''' <summary>
        ''' The setter accepts Nothing and replaces the initial Payee object; nothing here checks
        ''' the value.
        ''' </summary>
        Public Property Payee As Payee
            Get
                Return Me.m_Payee
            End Get
            Set(value As Payee)
                Me.m_Payee = value
            End Set
        End Property
        Public Property SaveForDigitalPaymentOptions As Boolean
            Get
                Return Me.m_SaveForDigitalPaymentOptions
            End Get
            Set(value As Boolean)
                Me.m_SaveForDigitalPaymentOptions = value
            End Set
        End Property

        Public Property EFTAccount As EftAccount
            Get
                Return Me.m_EFTAccount
            End Get
            Set(value As EftAccount)
                Me.m_EFTAccount = value
            End Set
        End Property

        Public Property ClaimPayeeEntrySourceId As Integer
            Get
                Return Me.m_ClaimPayeeEntrySourceId
            End Get
            Set(value As Integer)
                Me.m_ClaimPayeeEntrySourceId = value
            End Set
        End Property

        Public Property VersionId As Integer
            Get
                Return Me.m_VersionId
            End Get
            Set(value As Integer)
                Me.m_VersionId = value
            End Set
        End Property

        Public Property ClaimControlId As Integer
            Get
                Return Me.m_ClaimControlId
            End Get
            Set(value As Integer)
                Me.m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimantNum As Integer
            Get
                Return Me.m_ClaimantNum
            End Get
            Set(value As Integer)
                Me.m_ClaimantNum = value
            End Set
        End Property

        Public Property ClaimFeatureNum As Integer
            Get
                Return Me.m_ClaimFeatureNum
            End Get
            Set(value As Integer)
                Me.m_ClaimFeatureNum = value
            End Set
        End Property

        Public Property ClaimTransactionNum As Integer
            Get
                Return Me.m_ClaimTransactionNum
            End Get
            Set(value As Integer)
                Me.m_ClaimTransactionNum = value
            End Set
        End Property

    End Class


    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False, Name:="ClaimPayeeId")>
        Private m_ClaimPayeeId As Integer
        ''' <summary>
        ''' StatusCode is a Boolean. False is omitted and a missing member reads as False, just as a
        ''' ClaimPayeeId of 0 is omitted and reads back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="StatusCode")>
        Private m_StatusCode As Boolean

        Public Property ClaimPayeeId As Integer
            Get
                Return Me.m_ClaimPayeeId
            End Get
            Set(value As Integer)
                Me.m_ClaimPayeeId = value
            End Set
        End Property

        Public Property StatusCode As Boolean
            Get
                Return Me.m_StatusCode
            End Get
            Set(value As Boolean)
                Me.m_StatusCode = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SavePayee.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub
    End Class

End Namespace
