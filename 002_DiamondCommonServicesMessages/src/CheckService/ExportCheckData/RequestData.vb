' Carries the inputs for a check data export: a check type id, the checks to export, an XML flag,
' an export path, a process job and a bank account. ExportPath is kept as an empty string in
' memory but sent as absent when blank. The three hooks handle this in order: before writing it
' becomes Nothing, and after writing and after reading it returns to String.Empty. The bank
' account getter creates an empty account on first read, while the checks collection gets no such
' default.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks
Namespace CheckService.ExportCheckData

    ''' <summary>
    ''' KnownType registers the Checks type so the serializer can handle it as the item type of
    ''' ChecksArray.
    ''' </summary>
    <DataContract, KnownType(GetType(Diamond.Common.Objects.Checks.Checks))> Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A CheckTypeId of 0 and a GenerateExportXML of False are not written, so the receiver
        ''' cannot tell them from unset values.
        ''' </summary>
        <DataMember(Name:="CheckTypeId", EmitDefaultValue:=False)> Private m_CheckTypeId As Integer
        <DataMember(Name:="ChecksArray", EmitDefaultValue:=False)> Private m_ChecksArray As InsCollection(Of Diamond.Common.Objects.Checks.Checks)
        <DataMember(Name:="GenerateExportXML", EmitDefaultValue:=False)> Private m_GenerateExportXML As Boolean
        <DataMember(Name:="ExportPath", EmitDefaultValue:=False)> Private m_ExportPath As String
        <DataMember(Name:="ExportCheckProcessJob", EmitDefaultValue:=False)> Private m_ExportCheckProcessJob As CheckProcessJob
        <DataMember(Name:="ExportBankAccount", EmitDefaultValue:=False)> Private m_ExportBankAccount As Diamond.Common.Objects.Administration.BankAccount

        Public Sub New()

            MyBase.New()

            ' Deserialization does not run this constructor, which is why OnDeserializedMethod
            ' restores the same empty default.
            m_ExportPath = String.Empty

        End Sub
        Public Property CheckTypeId() As Integer
            Get
                Return m_CheckTypeId
            End Get
            Set(ByVal Value As Integer)
                m_CheckTypeId = Value
            End Set
        End Property
        Public Property ChecksArray() As InsCollection(Of Diamond.Common.Objects.Checks.Checks)
            Get
                Return m_ChecksArray
            End Get
            Set(ByVal Value As InsCollection(Of Diamond.Common.Objects.Checks.Checks))
                m_ChecksArray = Value
            End Set
        End Property
        Public Property GenerateExportXML() As Boolean
            Get
                Return m_GenerateExportXML
            End Get
            Set(ByVal Value As Boolean)
                m_GenerateExportXML = Value
            End Set
        End Property
        Public Property ExportPath() As String
            Get
                Return m_ExportPath
            End Get
            Set(ByVal Value As String)
                m_ExportPath = Value
            End Set
        End Property
        Public Property ExportCheckProcessJob() As CheckProcessJob
            Get
                Return m_ExportCheckProcessJob
            End Get
            Set(ByVal Value As CheckProcessJob)
                m_ExportCheckProcessJob = Value
            End Set
        End Property
        Public Property ExportBankAccount() As Diamond.Common.Objects.Administration.BankAccount
            Get
                ' Reading this property once replaces a Nothing field with a new account, which is
                ' then serialized as an element instead of being omitted.
                If m_ExportBankAccount Is Nothing Then m_ExportBankAccount = New Diamond.Common.Objects.Administration.BankAccount
                Return m_ExportBankAccount
            End Get
            Set(ByVal Value As Diamond.Common.Objects.Administration.BankAccount)
                m_ExportBankAccount = Value
            End Set
        End Property
#Region "      Declarations "


#End Region

#Region "      Methods "

        <OnSerializing> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Example: a path of "  " becomes Nothing here, so EmitDefaultValue drops it from the
            ' message rather than sending blanks.
            If String.IsNullOrWhiteSpace(m_ExportPath) Then m_ExportPath = Nothing
        End Sub

        <OnSerialized> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores the in-memory default after writing so the sender's object does not keep
            ' Nothing; the original whitespace is not restored.
            If m_ExportPath Is Nothing Then m_ExportPath = String.Empty
        End Sub

        <OnDeserialized> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An absent ExportPath deserializes as Nothing, and this turns it into String.Empty so
            ' callers can read it without a null check.
            If m_ExportPath Is Nothing Then m_ExportPath = String.Empty
        End Sub
#End Region

    End Class

End Namespace
