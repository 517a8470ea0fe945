' Describes one entry of MetroRequestMain.Orders: a list of request type codes, seven strings, two
' integer flags and ten nested parts such as Loss, Insured, the drivers, Vehicle1 and
' Addl_Information. Every nested part and the RequestTypes list is created on first read, so
' callers can assign into them without null checks. The cost is that any part read before
' serialization is then written, even when empty. The three callbacks apply the blank-to-Nothing
' pattern to the seven strings only. The integers are dropped from the output when zero, and the
' nested parts only while their fields are still Nothing.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.Metro
    <Serializable()>
    <DataContract([Namespace]:="http://www.metroreporting.com", Name:="Order")>
    Public Class Order

        ''' <summary>
        ''' No DataMember sets an Order, so the serializer writes this class's members
        ''' alphabetically by data member name, with Addl_Information first and Vehicle1 last,
        ''' whatever their order in this file.
        ''' </summary>
        <DataMember(Name:="RequestTypes", EmitDefaultValue:=False)>
        Private m_RequestTypes As List(Of String)
        ''' <summary>
        ''' Reading RequestTypes creates the list, and from then on it is written even when it holds
        ''' no codes; it is left out only while the field is Nothing.
        ''' </summary>
        Public Property RequestTypes As List(Of String)
            Get
                If m_RequestTypes Is Nothing Then m_RequestTypes = New List(Of String)
                Return m_RequestTypes
            End Get
            Set(value As List(Of String))
                m_RequestTypes = value
            End Set
        End Property

        <DataMember(Name:="ForceDup", EmitDefaultValue:=False)>
        Private m_ForceDuplicateOrder As String = String.Empty
        Public Property ForceDup As String
            Get
                Return m_ForceDuplicateOrder
            End Get
            Set(value As String)
                m_ForceDuplicateOrder = value
            End Set
        End Property

        <DataMember(Name:="DescriptionOther", EmitDefaultValue:=False)>
        Private m_DescriptionOther As String = String.Empty
        Public Property DescriptionOther As String
            Get
                Return m_DescriptionOther
            End Get
            Set(value As String)
                m_DescriptionOther = value
            End Set
        End Property

        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
        Private m_ClaimNumber As String = String.Empty
        Public Property ClaimNumber As String
            Get
                Return m_ClaimNumber
            End Get
            Set(value As String)
                m_ClaimNumber = value
            End Set
        End Property

        <DataMember(Name:="Suffix", EmitDefaultValue:=False)>
        Private m_Suffix As String = String.Empty
        Public Property Suffix As String
            Get
                Return m_Suffix
            End Get
            Set(value As String)
                m_Suffix = value
            End Set
        End Property


        <DataMember(Name:="Division", EmitDefaultValue:=False)>
        Private m_Division As String = String.Empty
        Public Property Division As String
            Get
                Return m_Division
            End Get
            Set(value As String)
                m_Division = value
            End Set
        End Property

        <DataMember(Name:="RequestersPolicy", EmitDefaultValue:=False)>
        Private m_PolicyNumber As String = String.Empty
        Public Property RequestersPolicy As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                m_PolicyNumber = value
            End Set
        End Property

        <DataMember(Name:="RequestersControl", EmitDefaultValue:=False)>
        Private m_ControlNumber As String = String.Empty
        Public Property RequestersControl As String
            Get
                Return m_ControlNumber
            End Get
            Set(value As String)
                m_ControlNumber = value
            End Set
        End Property

        <DataMember(Name:="GLB", EmitDefaultValue:=False)>
        Private m_GLB As Integer
        Public Property GLB As Integer
            Get
                Return m_GLB
            End Get
            Set(value As Integer)
                m_GLB = value
            End Set
        End Property


        <DataMember(Name:="DPPA", EmitDefaultValue:=False)>
        Private m_DPPA As Integer
        Public Property DPPA As Integer
            Get
                Return m_DPPA
            End Get
            Set(value As Integer)
                m_DPPA = value
            End Set
        End Property

        <DataMember(Name:="Loss", EmitDefaultValue:=False)>
        Private m_Loss As Loss
        Public Property Loss As Loss
            Get
                If m_Loss Is Nothing Then m_Loss = New Loss
                Return m_Loss
            End Get
            Set(value As Loss)
                m_Loss = value
            End Set
        End Property

        <DataMember(Name:="Insured", EmitDefaultValue:=False)>
        Private m_Insured As Insured
        Public Property Insured As Insured
            Get
                If m_Insured Is Nothing Then m_Insured = New Insured
                Return m_Insured
            End Get
            Set(value As Insured)
                m_Insured = value
            End Set
        End Property

        <DataMember(Name:="Driver1", EmitDefaultValue:=False)>
        Private m_Driver1 As Driver1
        Public Property Driver1 As Driver1
            Get
                If m_Driver1 Is Nothing Then m_Driver1 = New Driver1
                Return m_Driver1
            End Get
            Set(value As Driver1)
                m_Driver1 = value
            End Set
        End Property

        <DataMember(Name:="Driver2", EmitDefaultValue:=False)>
        Private m_Driver2 As Driver2
        Public Property Driver2 As Driver2
            Get
                If m_Driver2 Is Nothing Then m_Driver2 = New Driver2
                Return m_Driver2
            End Get
            Set(value As Driver2)
                m_Driver2 = value
            End Set
        End Property

        <DataMember(Name:="InvestigatingAgency", EmitDefaultValue:=False)>
        Private m_InvestigatingAgency As InvestigatingAgency
        Public Property InvestigatingAgency As InvestigatingAgency
            Get
                If m_InvestigatingAgency Is Nothing Then m_InvestigatingAgency = New InvestigatingAgency
                Return m_InvestigatingAgency
            End Get
            Set(value As InvestigatingAgency)
                m_InvestigatingAgency = value
            End Set
        End Property

        <DataMember(Name:="RequesterName", EmitDefaultValue:=False)>
        Private m_RequesterName As RequesterName
        Public Property RequesterName As RequesterName
            Get
                If m_RequesterName Is Nothing Then m_RequesterName = New RequesterName
                Return m_RequesterName
            End Get
            Set(value As RequesterName)
                m_RequesterName = value
            End Set
        End Property

        <DataMember(Name:="Vehicle1", EmitDefaultValue:=False)>
        Private m_Vehicle1 As Vehicle1
        Public Property Vehicle1 As Vehicle1
            Get
                If m_Vehicle1 Is Nothing Then m_Vehicle1 = New Vehicle1
                Return m_Vehicle1
            End Get
            Set(value As Vehicle1)
                m_Vehicle1 = value
            End Set
        End Property

        <DataMember(Name:="OrderingCompany", EmitDefaultValue:=False)>
        Private m_OrderingCompany As OrderingCompany
        Public Property OrderingCompany As OrderingCompany
            Get
                If m_OrderingCompany Is Nothing Then m_OrderingCompany = New OrderingCompany
                Return m_OrderingCompany
            End Get
            Set(value As OrderingCompany)
                m_OrderingCompany = value
            End Set
        End Property

        <DataMember(Name:="LetterInterest", EmitDefaultValue:=False)>
        Private m_LetterInterest As LetterInterest
        Public Property LetterInterest As LetterInterest
            Get
                If m_LetterInterest Is Nothing Then m_LetterInterest = New LetterInterest
                Return m_LetterInterest
            End Get
            Set(value As LetterInterest)
                m_LetterInterest = value
            End Set
        End Property

        <DataMember(Name:="Addl_Information", EmitDefaultValue:=False)>
        Private m_Addl_Information As Addl_Information
        Public Property Addl_Information As Addl_Information
            Get
                If m_Addl_Information Is Nothing Then m_Addl_Information = New Addl_Information
                Return m_Addl_Information
            End Get
            Set(value As Addl_Information)
                m_Addl_Information = value
            End Set
        End Property


#Region " OnSerializing - OnSerialized - OnDeserialized "

#Region " OnSerializing "
        ''' <summary>
        ''' Runs before writing. Example: ClaimNumber = "" and Suffix = " " both become Nothing and
        ''' are skipped, while Division = "A" is written unchanged. The nested parts, RequestTypes,
        ''' GLB and DPPA are not touched here.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Set Strings properties to Nothing so they won't be emitted
            If String.IsNullOrWhiteSpace(m_ForceDuplicateOrder) Then m_ForceDuplicateOrder = Nothing
            If String.IsNullOrWhiteSpace(m_DescriptionOther) Then m_DescriptionOther = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then m_ClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Suffix) Then m_Suffix = Nothing
            If String.IsNullOrWhiteSpace(m_Division) Then m_Division = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_ControlNumber) Then m_ControlNumber = Nothing
        End Sub
#End Region

#Region " OnSerialized "
        ''' <summary>
        ''' Restores String.Empty for each string blanked above, so after serializing, callers
        ''' reading ClaimNumber or RequestersControl get String.Empty instead of Nothing; any
        ''' whitespace that was there is not recovered.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Convert strings properties to String.Empty (after serialization)
            If m_ForceDuplicateOrder Is Nothing Then m_ForceDuplicateOrder = String.Empty
            If m_DescriptionOther Is Nothing Then m_DescriptionOther = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_Suffix Is Nothing Then m_Suffix = String.Empty
            If m_Division Is Nothing Then m_Division = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_ControlNumber Is Nothing Then m_ControlNumber = String.Empty
        End Sub
#End Region

#Region " OnDeserialized "
        ''' <summary>
        ''' Reading bypasses the field initializers, so any string element absent from the input
        ''' leaves its field Nothing until this step sets it to String.Empty. The nested-part fields
        ''' stay Nothing and are filled only when their getters are first read.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Convert strings properties to String.Empty (after DEserialization)
            If m_ForceDuplicateOrder Is Nothing Then m_ForceDuplicateOrder = String.Empty
            If m_DescriptionOther Is Nothing Then m_DescriptionOther = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_Suffix Is Nothing Then m_Suffix = String.Empty
            If m_Division Is Nothing Then m_Division = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_ControlNumber Is Nothing Then m_ControlNumber = String.Empty
        End Sub
#End Region

#End Region

    End Class
End Namespace
