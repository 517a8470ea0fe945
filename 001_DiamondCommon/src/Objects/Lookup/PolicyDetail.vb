' Describes one policy as a flat lookup row: policyholder names, address and sort name, policy
' number and id, status, effective and expiration dates, image numbers, a billing account id, and
' a nested Policy.Image. Scalar setters go through the inherited SetFieldValue. PolicyImage is
' created on first read and exposed to the base class's child handling through an overridden
' Children collection. Before serialization, blank strings and empty InsDateTime values are put
' into their null form so that EmitDefaultValue:=False can omit them. After writing and after
' reading they are turned back to String.Empty and the empty date form.
Imports System.Runtime.Serialization

Namespace Objects.Lookup
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class PolicyDetail
        Inherits InsObject

        <DataMember(Name:="PolicyHolderName1", EmitDefaultValue:=False)> Private m_PolicyHolderName1 As String
        <DataMember(Name:="PolicyHolderName2", EmitDefaultValue:=False)> Private m_PolicyHolderName2 As String
        <DataMember(Name:="PolicyHolderAddress", EmitDefaultValue:=False)> Private m_PolicyHolderAddress As String
        <DataMember(Name:="AVSClientCode", EmitDefaultValue:=False)> Protected m_AVSClientCode As String
        ''' <summary>
        ''' InsDateTime fields are handled by their own IsEmpty/SetToNothing and
        ''' IsNothing/SetToEmpty calls in the callbacks below, not by the string checks.
        ''' </summary>
        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> Protected m_ExpirationDate As InsDateTime
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Protected m_PolicyNumber As String
        ''' <summary>
        ''' PolicyId and the other Int32 members are left out of the callbacks; a value of 0 is
        ''' omitted on write and reads back as 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Int32
        <DataMember(Name:="LastImageNumber", EmitDefaultValue:=False)> Private m_LastImageNumber As Int32
        <DataMember(Name:="ActiveImageNumber", EmitDefaultValue:=False)> Private m_ActiveImageNumber As Int32
        <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> Private m_BillingAccountId As Int32
        <DataMember(Name:="PolicyEffectiveDate", EmitDefaultValue:=False)> Protected m_PolicyEffectiveDate As InsDateTime
        <DataMember(Name:="PolicyStatus", EmitDefaultValue:=False)> Protected m_PolicyStatus As String
        <DataMember(Name:="PolicyHolderSortName", EmitDefaultValue:=False)> Private m_PolicyHolderSortName As String
        ''' <summary>
        ''' Stays Nothing until the PolicyImage getter runs or a value is set, so an untouched
        ''' object serializes without an image element.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Policy.Image
        ''' <summary>
        ''' Cache for the Children override. It is excluded from serialization, so after reading it
        ''' is Nothing and is rebuilt on the next Children access.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of PolicyDetail)

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property PolicyHolderName1() As String
            Get
                Return m_PolicyHolderName1
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_PolicyHolderName1, Value, "PolicyHolderName1", True)
            End Set
        End Property

        Public Property PolicyHolderName2() As String
            Get
                Return m_PolicyHolderName2
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_PolicyHolderName2, Value, "PolicyHolderName2", True)
            End Set
        End Property

        Public Property PolicyHolderAddress() As String
            Get
                Return m_PolicyHolderAddress
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_PolicyHolderAddress, Value, "PolicyHolderAddress", True)
            End Set
        End Property

        Public Property AVSClientCode() As String
            Get
                Return m_AVSClientCode
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_AVSClientCode, Value, "AVSClientCode", True)
            End Set
        End Property

        Public Property ExpirationDate() As InsDateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_ExpirationDate, Value, "ExpirationDate", True)
            End Set
        End Property

        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_PolicyNumber, Value, "PolicyNumber", True)
            End Set
        End Property

        Public Property PolicyId() As Int32
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_PolicyId, Value, "PolicyId", True)
            End Set
        End Property

        Public Property LastImageNumber() As Int32
            Get
                Return m_LastImageNumber
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_LastImageNumber, Value, "LastImageNumber", True)
            End Set
        End Property

        Public Property ActiveImageNumber() As Int32
            Get
                Return m_ActiveImageNumber
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_ActiveImageNumber, Value, "ActiveImageNumber", True)
            End Set
        End Property

        Public Property BillingAccountId() As Int32
            Get
                Return m_BillingAccountId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_BillingAccountId, Value, "BillingAccountId", True)
            End Set
        End Property

        Public Property PolicyEffectiveDate() As InsDateTime
            Get
                Return m_PolicyEffectiveDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_PolicyEffectiveDate, Value, "PolicyEffectiveDate", True)
            End Set
        End Property

        Public Property PolicyStatus() As String
            Get
                Return m_PolicyStatus
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_PolicyStatus, Value, "PolicyStatus", True)
            End Set
        End Property

        Public Property PolicyHolderSortName() As String
            Get
                Return m_PolicyHolderSortName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_PolicyHolderSortName, Value, "PolicyHolderSortName", True)
            End Set
        End Property

        Public Property PolicyImage() As Policy.Image
            Get
                ' Reading this property has a side effect: a missing image is created here. After
                ' the first read the field stays non-null unless the setter assigns Nothing, and
                ' so it is written on the next serialization.
                If m_PolicyImage Is Nothing Then
                    m_PolicyImage = New Policy.Image
                    ' Called only on the instance created here; an image assigned through the
                    ' setter is not passed to ResetIsChanged.
                    m_PolicyImage.ResetIsChanged()
                End If
                Return m_PolicyImage
            End Get
            Set(ByVal value As Policy.Image)
                ' Unlike every other setter in this class, this one passes False as the last
                ' SetFieldValue argument.
                SetFieldValue(m_PolicyImage, value, "PolicyImage", False)
            End Set
        End Property

        Public Overrides ReadOnly Property Children() As Children
            Get
                ' Built once per instance and cached, so the registration below runs only on the
                ' first access after construction or deserialization.
                If m_Children Is Nothing Then
                    ' Wraps MyBase.Children rather than replacing it. The getter lambda reads
                    ' through the PolicyImage property, so fetching this child through the
                    ' collection creates an empty image when none exists.
                    m_Children = New Children(Of PolicyDetail)(MyBase.Children)
                    m_Children.Add(Of Policy.Image)("PolicyImage", Function(x) x.PolicyImage, Sub(x, y) x.PolicyImage = y)
                End If
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Blank strings (null, empty or whitespace) become Nothing and empty dates are switched to
        ''' their null form, so EmitDefaultValue:=False drops them; for example, a PolicyStatus of "
        ''' " is not written at all.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_PolicyHolderName1) Then
                m_PolicyHolderName1 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_PolicyHolderName2) Then
                m_PolicyHolderName2 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_PolicyHolderAddress) Then
                m_PolicyHolderAddress = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AVSClientCode) Then
                m_AVSClientCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then
                m_PolicyNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_PolicyStatus) Then
                m_PolicyStatus = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_PolicyHolderSortName) Then
                m_PolicyHolderSortName = Nothing
            End If
            If m_ExpirationDate.IsEmpty() Then
                m_ExpirationDate.SetToNothing()
            End If
            If m_PolicyEffectiveDate.IsEmpty() Then
                m_PolicyEffectiveDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and reverses the null form: strings that are Nothing become
        ''' String.Empty and null dates are set back to empty, so a PolicyStatus of "  " ends up as
        ''' "" on this object.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_PolicyHolderName1 Is Nothing Then
                m_PolicyHolderName1 = String.Empty
            End If
            If m_PolicyHolderName2 Is Nothing Then
                m_PolicyHolderName2 = String.Empty
            End If
            If m_PolicyHolderAddress Is Nothing Then
                m_PolicyHolderAddress = String.Empty
            End If
            If m_AVSClientCode Is Nothing Then
                m_AVSClientCode = String.Empty
            End If
            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If
            If m_PolicyStatus Is Nothing Then
                m_PolicyStatus = String.Empty
            End If
            If m_PolicyHolderSortName Is Nothing Then
                m_PolicyHolderSortName = String.Empty
            End If
            If m_ExpirationDate.IsNothing() Then
                m_ExpirationDate.SetToEmpty()
            End If
            If m_PolicyEffectiveDate.IsNothing() Then
                m_PolicyEffectiveDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' Elements missing from the input leave fields Nothing or dates in their null form. This
        ''' applies the same reset as after writing, so a deserialized object matches one that has
        ''' just been written.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_PolicyHolderName1 Is Nothing Then
                m_PolicyHolderName1 = String.Empty
            End If
            If m_PolicyHolderName2 Is Nothing Then
                m_PolicyHolderName2 = String.Empty
            End If
            If m_PolicyHolderAddress Is Nothing Then
                m_PolicyHolderAddress = String.Empty
            End If
            If m_AVSClientCode Is Nothing Then
                m_AVSClientCode = String.Empty
            End If
            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If
            If m_PolicyStatus Is Nothing Then
                m_PolicyStatus = String.Empty
            End If
            If m_PolicyHolderSortName Is Nothing Then
                m_PolicyHolderSortName = String.Empty
            End If
            If m_ExpirationDate.IsNothing() Then
                m_ExpirationDate.SetToEmpty()
            End If
            If m_PolicyEffectiveDate.IsNothing() Then
                m_PolicyEffectiveDate.SetToEmpty()
            End If
        End Sub

    End Class

End Namespace
