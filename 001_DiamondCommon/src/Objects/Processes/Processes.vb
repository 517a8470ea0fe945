' Defines three data-contract classes: a policy row for batch endorsements
' (BatchEndorsementsPolicies), a bundle of agency, user, image and form objects (DownloadXML), and
' a table-mapped process log with messages (GenericProcessLog). Each property setter passes its
' field, the new value and the property name to the inherited SetFieldValue. Each class overrides
' Children with a list built on first read and cached, which chains the base list and registers
' its child objects by name with a getter and a setter lambda. Before serializing, blank strings
' and empty InsDateTime values are turned into Nothing, so the EmitDefaultValue:=False members
' leave them out. After serializing and after deserializing, those Nothing values are turned back
' into empty ones.
#Region " Imports "

Imports System
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Reflection

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Policy.PolicyForms

#End Region

Namespace Objects.Processes

    ''' <summary>
    ''' Object provide to share all the common object to the Batch and Download
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class BatchEndorsementsPolicies
        Inherits InsObject
#Region " Variables "
        ''' <summary>
        ''' DataField carries the column name and DataMember the contract name; because
        ''' EmitDefaultValue is False, a PolicyId of 0 is not written to the serialized output at
        ''' all.
        ''' </summary>
        <DataField("policy_id")>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        <DataField("renewal_ver")>
        <DataMember(Name:="RenewalVer", EmitDefaultValue:=False)>
        Protected m_RenewalVer As Integer

        ''' <summary>
        ''' Starts as String.Empty rather than Nothing; the serialization hooks below keep that
        ''' outside of serialization, but blank values still travel as absent.
        ''' </summary>
        <DataField("policy")>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Private m_PolicyNumber As String = String.Empty

        ''' <summary>
        ''' The serialization hooks switch this date, and m_ExpirationDate, between empty and
        ''' nothing.
        ''' </summary>
        <DataField("eff_date")>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Private m_EffectiveDate As InsDateTime

        <DataField("exp_date")>
        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
        Protected m_ExpirationDate As InsDateTime

        ''' <summary>
        ''' Unlike the fields above, this field has no DataField attribute, so only its DataMember
        ''' contract name describes it; a False value is omitted from output.
        ''' </summary>
        <DataMember(Name:="Selected", EmitDefaultValue:=False)>
        Protected m_Selected As Boolean

        ''' <summary>
        ''' Filled in lazily by the DiamondValidation getter, so it stays Nothing until that getter
        ''' or the setter runs.
        ''' </summary>
        <DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)>
        Protected m_DiamondValidation As DiamondValidation

        ''' <summary>
        ''' Holds the enum value that ImportStatusDescription turns into display text; the enum's
        ''' default value is omitted from output.
        ''' </summary>
        <DataMember(Name:="Status", EmitDefaultValue:=False)>
        Protected m_Status As Enums.BatchEndorsements.BatchEndorsementStatus

        ''' <summary>
        ''' A premium of exactly 0 counts as the default and is not emitted.
        ''' </summary>
        <DataField("premium_fullterm")>
        <DataMember(Name:="FullTermPremium", EmitDefaultValue:=False)>
        Protected m_FullTermPremium As Decimal


#End Region

#Region " Properties "

        ''' <summary>
        ''' Property that represents and store the information for Identify Policy Id
        ''' </summary>
        Public Property PolicyId As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal value As Integer)
                ' Every setter in this class except DiamondValidation passes True as the last
                ' SetFieldValue argument; keep that pattern when adding scalar fields.
                Me.SetFieldValue(Of Integer)(Me.m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        ''' <summary>
        ''' Renewal Version
        ''' </summary>
        Public Property RenewalVer As Integer
            Get
                Return Me.m_RenewalVer
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_RenewalVer, value, "RenewalVer", True)
            End Set
        End Property

        ''' <summary>
        ''' Policy Number 
        ''' </summary>
        Public Property PolicyNumber As String
            Get
                Return Me.m_PolicyNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' Effective Date
        ''' </summary>
        Public Property EffectiveDate As InsDateTime
            Get
                Return Me.m_EffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_EffectiveDate, value, "EffectiveDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Expiration Date
        ''' </summary>
        Public Property ExpirationDate As InsDateTime
            Get
                Return Me.m_ExpirationDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_ExpirationDate, value, "ExpirationDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Selected
        ''' </summary>
        Public Property Selected As Boolean
            Get
                Return Me.m_Selected
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_Selected, value, "Selected", True)
            End Set
        End Property

        ''' <summary>
        ''' Validate Object
        ''' </summary>
        Public Property DiamondValidation As DiamondValidation
            Get
                ' Creates the validation object on first read, so the getter never returns
                ' Nothing, and even a read changes the object's state.
                If m_DiamondValidation Is Nothing Then
                    Me.m_DiamondValidation = New DiamondValidation()
                End If
                Return Me.m_DiamondValidation
            End Get
            Protected Friend Set(ByVal value As DiamondValidation)
                Me.SetFieldValue(Of DiamondValidation)(Me.m_DiamondValidation, value, "DiamondValidation", False)
            End Set
        End Property

        ''' <summary>
        ''' Status of the Endorsement
        ''' </summary>
        Public Property Status As Enums.BatchEndorsements.BatchEndorsementStatus
            Get
                Return Me.m_Status
            End Get
            Set(ByVal value As Enums.BatchEndorsements.BatchEndorsementStatus)
                Me.SetFieldValue(Of Enums.BatchEndorsements.BatchEndorsementStatus)(Me.m_Status, value, "Status", True)
            End Set
        End Property

        ''' <summary>
        ''' Fullterm Premiun
        ''' </summary>
        Public Property FullTermPremium As Decimal
            Get
                Return Me.m_FullTermPremium
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_FullTermPremium, value, "FullTermPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' Import Status Description
        ''' </summary>
        Public ReadOnly Property ImportStatusDescription() As String
            Get
                ' Has no backing field or DataMember, so it is recomputed on each read and never
                ' serialized; an undefined Status value comes back as "Unknown".
                Return GetEnumName(GetType(Enums.BatchEndorsements.BatchEndorsementStatus), CInt(Me.Status), "Status")
            End Get
        End Property
#End Region

#Region " Methods "

        ''' <summary>
        ''' Get the enum description
        ''' </summary>
        Protected Function GetEnumName(ByVal enumType As Type, ByVal value As Integer, ByVal memberName As String) As String
            ' Returned unchanged when the value is not a member of the enum.
            Dim name As String = "Unknown"

            ' IsDefined is given an Integer, so enumType must have Integer as its underlying type
            ' for this check to accept the value.
            If [Enum].IsDefined(enumType, value) Then
                ' GetName gives the member name, and GetField then finds the matching public field
                ' so its attributes can be read.
                name = [Enum].GetName(enumType, value)
                Dim fi As FieldInfo = enumType.GetField(name)
                ' When there is no DescriptionAttribute, da is empty and the member name stays as
                ' the result.
                Dim da As DescriptionAttribute() = TryCast(fi.GetCustomAttributes(GetType(DescriptionAttribute), False), DescriptionAttribute())
                If da IsNot Nothing AndAlso da.Length > 0 Then
                    ' Only the first DescriptionAttribute is used; for example, a member named
                    ' Pending that carries Description "Awaiting Review" yields "Awaiting Review",
                    ' and without the attribute it yields "Pending".
                    name = da(0).Description
                End If
            End If

            Return name
        End Function

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Children
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of BatchEndorsementsPolicies)
        ''' <summary>
        ''' The list is built once and cached in a NonSerialized field. It wraps MyBase.Children, so
        ''' children registered by the base class stay included ahead of this class's own.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If Me.m_Children Is Nothing Then
                    Me.m_Children = New Children(Of BatchEndorsementsPolicies)(MyBase.Children)

                    ' The getter lambda goes through the lazy DiamondValidation property, so
                    ' walking the children yields an instance rather than Nothing.
                    Me.m_Children.Add(Of DiamondValidation)("DiamondValidation", Function(x) x.DiamondValidation, Sub(x, y) x.DiamondValidation = y)

                End If

                Return Me.m_Children
            End Get
        End Property


        ''' <summary>
        ''' Invoked before the object is serialized.
        ''' </summary>
        ''' <param name="context">The streaming context.</param>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A whitespace-only number such as "   " becomes Nothing here and String.Empty
            ' afterwards in OnSerializedMethod, so the original whitespace is not kept.
            If String.IsNullOrWhiteSpace(Me.m_PolicyNumber) Then
                Me.m_PolicyNumber = Nothing
            End If
            ' IsEmpty and SetToNothing are called on the fields without a Nothing check, so both
            ' date fields must hold a value when serialization starts.
            If Me.m_EffectiveDate.IsEmpty() Then
                Me.m_EffectiveDate.SetToNothing()
            End If
            If Me.m_ExpirationDate.IsEmpty() Then
                Me.m_ExpirationDate.SetToNothing()
            End If

        End Sub

        ''' <summary>
        ''' Invoked after the object is serialized.
        ''' </summary>
        ''' <param name="context">The streaming context.</param>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Reverses OnSerializingMethod once output is written; without it, the object would
            ' keep Nothing values after every serialization.
            If Me.m_PolicyNumber Is Nothing Then
                Me.m_PolicyNumber = String.Empty
            End If
            If Me.m_EffectiveDate.IsNothing() Then
                Me.m_EffectiveDate.SetToEmpty()
            End If
            If Me.m_ExpirationDate.IsNothing() Then
                Me.m_ExpirationDate.SetToEmpty()
            End If

        End Sub

        ''' <summary>
        ''' Invoked after the object is deserialized.
        ''' </summary>
        ''' <param name="context">The streaming context.</param>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' DataContract deserialization does not run field initializers, so a PolicyNumber
            ' missing from the input arrives as Nothing and is reset to String.Empty here.
            If Me.m_PolicyNumber Is Nothing Then
                Me.m_PolicyNumber = String.Empty
            End If
            If Me.m_EffectiveDate.IsNothing() Then
                Me.m_EffectiveDate.SetToEmpty()
            End If
            If Me.m_ExpirationDate.IsNothing() Then
                Me.m_ExpirationDate.SetToEmpty()
            End If
        End Sub

#End Region

    End Class


    ''' <summary>
    ''' Object Used in Document Insight
    ''' </summary>
    <System.Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Partial Public Class DownloadXML
        Inherits InsObject
#Region " Variables "

        ''' <summary>
        ''' None of these child-object fields has a DataField attribute; each reaches the contract
        ''' only through its DataMember name and is omitted when Nothing.
        ''' </summary>
        <DataMember(Name:="Agency", EmitDefaultValue:=False)>
        Protected m_Agency As Agency.Agency

        <DataMember(Name:="AgencyGroup", EmitDefaultValue:=False)>
        Protected m_AgencyGroup As Agency.AgencyGroup

        <DataMember(Name:="AgencyProducer", EmitDefaultValue:=False)>
        Protected m_AgencyProducer As Agency.AgencyProducer

        <DataMember(Name:="Underwriter", EmitDefaultValue:=False)>
        Protected m_Underwriter As User

        <DataMember(Name:="ASR", EmitDefaultValue:=False)>
        Protected m_ASR As User

        <DataMember(Name:="Image", EmitDefaultValue:=False)>
        Protected m_Image As Policy.Image

#End Region

#Region " Properties "

        ''' <summary>
        ''' Agency
        ''' </summary>  
        Public Property Agency As Agency.Agency
            Get
                Return CType(Me.m_Agency, Agency.Agency)
            End Get
            Set(ByVal value As Agency.Agency)
                ' Every setter in this class passes False as the last SetFieldValue argument, and
                ' each of these properties is also registered in Children below.
                Me.SetFieldValue(Of Agency.Agency)(Me.m_Agency, value, "Agency", False)
            End Set

        End Property

        ''' <summary>
        ''' AgencyGroup
        ''' </summary>  
        Public Property AgencyGroup As Agency.AgencyGroup
            Get
                Return CType(Me.m_AgencyGroup, Agency.AgencyGroup)
            End Get
            Set(ByVal value As Agency.AgencyGroup)
                Me.SetFieldValue(Of Agency.AgencyGroup)(Me.m_AgencyGroup, value, "AgencyGroup", False)
            End Set

        End Property

        ''' <summary>
        ''' AgencyProducer
        ''' </summary>
        Public Property AgencyProducer As Agency.AgencyProducer
            Get
                Return CType(Me.m_AgencyProducer, Agency.AgencyProducer)
            End Get
            Set(ByVal value As Agency.AgencyProducer)
                Me.SetFieldValue(Of Agency.AgencyProducer)(Me.m_AgencyProducer, value, "AgencyProducer", False)
            End Set
        End Property

        Public Property Underwriter As User
            Get
                Return CType(Me.m_Underwriter, User)
            End Get
            Set(ByVal value As User)
                Me.SetFieldValue(Of User)(Me.m_Underwriter, value, "Underwriter", False)
            End Set
        End Property

        Public Property ASR As User
            Get
                Return CType(Me.m_ASR, User)
            End Get
            Set(ByVal value As User)
                Me.SetFieldValue(Of User)(Me.m_ASR, value, "ASR", False)
            End Set
        End Property

        ''' <summary>
        ''' IMage
        ''' </summary>
        Public Property Image As Policy.Image
            Get
                Return Me.m_Image
            End Get
            Set(ByVal value As Policy.Image)
                Me.SetFieldValue(Of Policy.Image)(Me.m_Image, value, "Image", False)
            End Set

        End Property

        ''' <summary>
        ''' Policy Forms
        ''' </summary>
        Public Property PolicyForms() As InsCollection(Of PolicyFormView)
            Get
                ' Creates an empty collection on first read, so callers can add forms without a
                ' Nothing check.
                If Me.m_PolicyForms Is Nothing Then
                    Me.m_PolicyForms = New InsCollection(Of PolicyFormView)()
                End If

                Return m_PolicyForms
            End Get
            Set(ByVal value As InsCollection(Of PolicyFormView))
                Me.SetFieldValue(Of InsCollection(Of PolicyFormView))(Me.m_PolicyForms, value, "PolicyForms", False)
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Children
        ''' </summary>
        <System.NonSerialized()> Private m_Children As Children(Of DownloadXML)
        ''' <summary>
        ''' Stays Nothing, and so is omitted from output, until the PolicyForms getter runs; after
        ''' that an empty collection is serialized because it is not Nothing.
        ''' </summary>
        <DataMember(Name:="PolicyForms", EmitDefaultValue:=False)>
        Private m_PolicyForms As InsCollection(Of PolicyFormView)
        ''' <summary>
        ''' Registers seven children on top of the base list, each under the same name as its
        ''' property, with lambdas that go through the public properties.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If Me.m_Children Is Nothing Then
                    Me.m_Children = New Children(Of DownloadXML)(MyBase.Children)

                    Me.m_Children.Add(Of Agency.Agency)("Agency", Function(x) x.Agency, Sub(x, y) x.Agency = y)
                    Me.m_Children.Add(Of Agency.AgencyGroup)("AgencyGroup", Function(x) x.AgencyGroup, Sub(x, y) x.AgencyGroup = y)
                    Me.m_Children.Add(Of Agency.AgencyProducer)("AgencyProducer", Function(x) x.AgencyProducer, Sub(x, y) x.AgencyProducer = y)
                    Me.m_Children.Add(Of User)("Underwriter", Function(x) x.Underwriter, Sub(x, y) x.Underwriter = y)
                    Me.m_Children.Add(Of User)("ASR", Function(x) x.ASR, Sub(x, y) x.ASR = y)
                    Me.m_Children.Add(Of Policy.Image)("Image", Function(x) x.Image, Sub(x, y) x.Image = y)
                    ' The whole forms collection is registered as one child; its getter lambda
                    ' creates the collection if it is still Nothing.
                    Me.m_Children.Add(Of InsCollection(Of PolicyFormView))("PolicyForms", Function(x) x.PolicyForms, Sub(x, y) x.PolicyForms = y)

                End If

                Return Me.m_Children
            End Get
        End Property

        ''' <summary>
        ''' Invoked before the object is serialized.
        ''' </summary>
        ''' <param name="context">The streaming context.</param>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        ''' <summary>
        ''' Invoked after the object is serialized.
        ''' </summary>
        ''' <param name="context">The streaming context.</param>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        ''' <summary>
        ''' Invoked after the object is deserialized.
        ''' </summary>
        ''' <param name="context">The streaming context.</param>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region
    End Class

    ''' <summary>
    ''' The Generic Process Log
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "GenericProcessLog", "genericprocesslog_id", "genericprocesslog_id")>
    Partial Public Class GenericProcessLog
        Inherits InsTableObject

#Region " Variables "

        ''' <summary>
        ''' The serialization hooks switch this date, and m_StartDate, between empty and nothing.
        ''' </summary>
        <DataField("end_date")>
        <DataMember(Name:="EndDate", EmitDefaultValue:=False)>
        Protected m_EndDate As InsDateTime

        ''' <summary>
        ''' Uses the same column name that appears twice in the class's DataTable attribute.
        ''' </summary>
        <DataField("genericprocesslog_id")>
        <DataMember(Name:="GenericProcessLogId", EmitDefaultValue:=False)>
        Protected m_GenericProcessLogId As IdValue

        ''' <summary>
        ''' The enum value is stored under the genericprocessstatustype_id column.
        ''' </summary>
        <DataField("genericprocessstatustype_id")>
        <DataMember(Name:="GenericProcessStatusTypeId", EmitDefaultValue:=False)>
        Protected m_GenericProcessStatusTypeId As Enums.GenericProcessLogStatusType

        ''' <summary>
        ''' Unlike m_PolicyNumber, this field has no initializer, so it is Nothing after New() until
        ''' a setter, a serialization pass or deserialization fills it.
        ''' </summary>
        <DataField("process_name")>
        <DataMember(Name:="ProcessName", EmitDefaultValue:=False)>
        Protected m_ProcessName As String

        ''' <summary>
        ''' False is the default, so a False Result is not emitted, and neither is a False Scheduled
        ''' below.
        ''' </summary>
        <DataField("result")>
        <DataMember(Name:="Result", EmitDefaultValue:=False)>
        Protected m_Result As Boolean


        <DataField("scheduled")>
        <DataMember(Name:="Scheduled", EmitDefaultValue:=False)>
        Protected m_Scheduled As Boolean

        <DataField("start_date")>
        <DataMember(Name:="StartDate", EmitDefaultValue:=False)>
        Protected m_StartDate As InsDateTime

        ''' <summary>
        ''' A UserId of 0 is omitted from the serialized output.
        ''' </summary>
        <DataField("users_id")>
        <DataMember(Name:="UserId", EmitDefaultValue:=False)>
        Protected m_UserId As Integer

#End Region

#Region " Properties "

        ''' <summary>
        ''' Leaves every field at its default, so ProcessName stays Nothing and both dates stay at
        ''' their default values.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal processName As String)
            Me.New()

            ' Writes the field directly instead of through the ProcessName setter, so
            ' SetFieldValue is not called for this first value.
            Me.m_ProcessName = processName
        End Sub

        Public Property EndDate() As InsDateTime
            Get
                Return Me.m_EndDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_EndDate, value, "EndDate", True)
            End Set
        End Property

        Public Property GenericProcessLogId() As IdValue
            Get
                Return Me.m_GenericProcessLogId
            End Get
            Set(ByVal value As IdValue)
                Me.SetFieldValue(Of IdValue)(Me.m_GenericProcessLogId, value, "GenericProcessLogId", True)
            End Set
        End Property

        Public Property GenericProcessStatusTypeId() As Enums.GenericProcessLogStatusType
            Get
                Return Me.m_GenericProcessStatusTypeId
            End Get
            Set(ByVal value As Enums.GenericProcessLogStatusType)
                Me.SetFieldValue(Of Enums.GenericProcessLogStatusType)(Me.m_GenericProcessStatusTypeId, value, "GenericProcessStatusTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Creates an empty message collection on first read, so messages can be added to a new log
        ''' at once.
        ''' </summary>
        Public Property Messages() As InsCollection(Of GenericProcessLogMessage)
            Get
                If Me.m_Messages Is Nothing Then
                    Me.m_Messages = New InsCollection(Of GenericProcessLogMessage)()
                End If

                Return m_Messages
            End Get
            Set(ByVal value As InsCollection(Of GenericProcessLogMessage))
                Me.SetFieldValue(Of InsCollection(Of GenericProcessLogMessage))(Me.m_Messages, value, "Messages", False)
            End Set
        End Property

        Public Property ProcessName() As String
            Get
                Return Me.m_ProcessName
            End Get
            Set(ByVal value As String)
                ' Passes True, as the other scalar setters of this class do; only the Messages
                ' setter passes False.
                Me.SetFieldValue(Of String)(Me.m_ProcessName, value, "ProcessName", True)
            End Set
        End Property

        Public Property Result() As Boolean
            Get
                Return Me.m_Result
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_Result, value, "Result", True)
            End Set
        End Property

        Public Property Scheduled As Boolean
            Get
                Return Me.m_Scheduled
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_Scheduled, value, "Scheduled", True)
            End Set
        End Property

        Public Property StartDate() As InsDateTime
            Get
                Return Me.m_StartDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_StartDate, value, "StartDate", True)
            End Set
        End Property

        Public Property UserId() As Integer
            Get
                Return Me.m_UserId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_UserId, value, "UserId", True)
            End Set
        End Property
#End Region

#Region " Serialization "

        ''' <summary>
        ''' Children
        ''' </summary>
        <System.NonSerialized()> Private m_Children As Children(Of GenericProcessLog)
        ''' <summary>
        ''' Stays Nothing and is omitted from output until the Messages getter or setter runs.
        ''' </summary>
        <DataMember(Name:="Messages", EmitDefaultValue:=False)>
        Private m_Messages As InsCollection(Of GenericProcessLogMessage)
        ''' <summary>
        ''' Adds only the Messages collection to the children inherited from InsTableObject.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If Me.m_Children Is Nothing Then
                    Me.m_Children = New Children(Of GenericProcessLog)(MyBase.Children)

                    Me.m_Children.Add(Of InsCollection(Of GenericProcessLogMessage))("Messages", Function(x) x.Messages, Sub(x, y) x.Messages = y)
                End If

                Return Me.m_Children
            End Get
        End Property

        ''' <summary>
        ''' Invoked before the object is serialized.
        ''' </summary>
        ''' <param name="context">The streaming context.</param>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' For a log made with New() and never named, ProcessName is Nothing here, is left out
            ' of the output, and becomes String.Empty in OnSerializedMethod.
            If String.IsNullOrWhiteSpace(Me.m_ProcessName) Then
                Me.m_ProcessName = Nothing
            End If

            If Me.m_EndDate.IsEmpty() Then
                Me.m_EndDate.SetToNothing()
            End If

            If Me.m_StartDate.IsEmpty() Then
                Me.m_StartDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Invoked after the object is serialized.
        ''' </summary>
        ''' <param name="context">The streaming context.</param>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Mirrors OnSerializingMethod so the object is back in its normal state once
            ' serialization finishes.
            If Me.m_ProcessName Is Nothing Then
                Me.m_ProcessName = String.Empty
            End If

            If Me.m_EndDate.IsNothing() Then
                Me.m_EndDate.SetToEmpty()
            End If

            If Me.m_StartDate.IsNothing() Then
                Me.m_StartDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' Invoked after the object is deserialized.
        ''' </summary>
        ''' <param name="context">The streaming context.</param>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Members missing from the input come back as Nothing; they are reset here to
            ' String.Empty and empty dates, the same state OnSerializedMethod leaves.
            If Me.m_ProcessName Is Nothing Then
                Me.m_ProcessName = String.Empty
            End If

            If Me.m_EndDate.IsNothing() Then
                Me.m_EndDate.SetToEmpty()
            End If

            If Me.m_StartDate.IsNothing() Then
                Me.m_StartDate.SetToEmpty()
            End If
        End Sub

#End Region
    End Class

End Namespace
