Namespace Objects.DMV

    ''' <summary>
    ''' State motor-vehicle reporting settings and data. Fields are Private, so subclasses reach
    ''' them only through the properties. String fields start empty, but deserialization runs no
    ''' constructor or field initializer, so OnDeserializedMethod supplies that default instead.
    ''' </summary>
    <Global.System.Serializable()>
    <Global.System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class DMVReport
        Inherits Global.Diamond.Common.Objects.InsObject

#Region " Members "

        ''' <summary>
        ''' The property for this field is End_Date, while the serialized name stays EndDate.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMember(Name:="EndDate", EmitDefaultValue:=False)>
        <Diamond.Common.Attributes.DataField("end_date")> Private m_EndDate As Global.System.DateTime

        ''' <summary>
        ''' A whole DataSet travels in the data contract. Nothing leaves it out.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMember(Name:="dsDMV", EmitDefaultValue:=False)>
        <Diamond.Common.Attributes.DataField("dsdmv")> Private m_dsDMV As Global.System.Data.DataSet

        ''' <summary>
        ''' Holds free text that OnSerializingMethod drops from the payload when it is blank or
        ''' whitespace-only, so a receiver sees such a value as empty and never as spaces.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMember(Name:="strData", EmitDefaultValue:=False)>
        <Diamond.Common.Attributes.DataField("str_data")> Private m_strData As String = String.Empty

        ''' <summary>
        ''' This is one of nine string members that start as String.Empty and are handled line by
        ''' line in all three serialization callbacks. A new string member needs a line in each
        ''' callback, or it can reach callers as Nothing after deserialization.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMember(Name:="StrFilePath", EmitDefaultValue:=False)>
        <Diamond.Common.Attributes.DataField("strfilepath")> Private m_StrFilePath As String = String.Empty

        ''' <summary>
        ''' Each of these identifiers is its own DataMember and its own DataField column, with no
        ''' code here tying sender and receiver values together.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMember(Name:="InterchangeSenderId", EmitDefaultValue:=False)>
        <Diamond.Common.Attributes.DataField("interchange_sender_id")> Private m_InterchangeSenderId As String = String.Empty

        <Global.System.Runtime.Serialization.DataMember(Name:="InterchangeReceiverId", EmitDefaultValue:=False)>
        <Diamond.Common.Attributes.DataField("interchange_receiver_id")> Private m_InterchangeReceiverId As String = String.Empty

        ''' <summary>
        ''' No Order is set, so the data contract writes members alphabetically by Name, after the
        ''' base-class members. Declaring the receiver code before the sender code therefore has no
        ''' effect on the order on the wire.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMember(Name:="ApplicationReceiverCode", EmitDefaultValue:=False)>
        <Diamond.Common.Attributes.DataField("application_receiver_code")> Private m_ApplicationReceiverCode As String = String.Empty

        <Global.System.Runtime.Serialization.DataMember(Name:="ApplicationSenderCode", EmitDefaultValue:=False)>
        <Diamond.Common.Attributes.DataField("application_sender_code")> Private m_ApplicationSenderCode As String = String.Empty

        <Global.System.Runtime.Serialization.DataMember(Name:="ServiceBureauName", EmitDefaultValue:=False)>
        <Diamond.Common.Attributes.DataField("service_bureau_name")> Private m_ServiceBureauName As String = String.Empty

        ''' <summary>
        ''' Neither the setter nor the callbacks check length or format here. The only special case
        ''' is that a blank value travels as absent.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMember(Name:="StateAbbreviation", EmitDefaultValue:=False)>
        <Diamond.Common.Attributes.DataField("state_abbreviation")> Private m_StateAbbreviation As String = String.Empty

        ''' <summary>
        ''' A value of 0 is left out of the payload and read back as 0, so a missing value and an
        ''' explicit 0 cannot be told apart.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMember(Name:="NextNum", EmitDefaultValue:=False)>
        <Diamond.Common.Attributes.DataField("nextnum")> Private m_NextNum As Integer

        ''' <summary>
        ''' Date is the same type as the System.DateTime used for m_EndDate. An unset value is
        ''' DateTime.MinValue, which EmitDefaultValue False leaves out and deserialization restores
        ''' as MinValue.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMember(Name:="LastDateRan", EmitDefaultValue:=False)>
        <Diamond.Common.Attributes.DataField("lastdateran")> Private m_LastDateRan As Date

        ''' <summary>
        ''' Like NextNum, a 0 here is not written and reads back as 0.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMember(Name:="NAIC", EmitDefaultValue:=False)>
        <Diamond.Common.Attributes.DataField("naic")> Private m_NAIC As Integer

        <Global.System.Runtime.Serialization.DataMember(Name:="MGA", EmitDefaultValue:=False)>
        <Diamond.Common.Attributes.DataField("mga")> Private m_MGA As Integer

        ''' <summary>
        ''' False is the default, so only True appears in the payload, and a missing member reads as
        ''' False.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMember(Name:="CreateNoActivityReport", EmitDefaultValue:=False)>
        <Diamond.Common.Attributes.DataField("createnoactivityreport")> Private m_CreateNoActivityReport As Boolean

        ''' <summary>
        ''' Changing Name here alters the wire contract, and changing the DataField text alters the
        ''' column mapping. The field and property names can change without affecting either.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMember(Name:="DmvReportingFequency", EmitDefaultValue:=False)>
        <Diamond.Common.Attributes.DataField("dmvreportingfequency")> Private m_DmvReportingFequency As Integer

        ''' <summary>
        ''' This is an Integer rather than a Boolean, so any nonzero value is carried exactly as
        ''' set. Only 0 is left out.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMember(Name:="ValidateVin", EmitDefaultValue:=False)>
        <Diamond.Common.Attributes.DataField("validate_vin")> Private m_ValidateVin As Integer

        ''' <summary>
        ''' This is the last of the nine callback-managed strings. A blank override goes out as
        ''' absent and comes back as String.Empty, so readers should test for empty rather than
        ''' Nothing.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMember(Name:="CompanyNameOverride", EmitDefaultValue:=False)>
        <Diamond.Common.Attributes.DataField("company_name_override")> Private m_CompanyNameOverride As String = String.Empty

        ''' <summary>
        ''' The Char default is Chr(0). An unset indicator is omitted when serialized and reads back
        ''' as Chr(0).
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMember(Name:="DataIndicator", EmitDefaultValue:=False)>
        <Diamond.Common.Attributes.DataField("data_indicator")> Private m_DataIndicator As Char

        ''' <summary>
        ''' NonSerialized keeps this out of binary serialization, and having no DataMember keeps it
        ''' out of the data contract. After either, it is Nothing and is rebuilt on the first use of
        ''' Children.
        ''' </summary>
        <Global.System.NonSerialized()>
        Private m_Children As Children(Of DMVReport)

#End Region

#Region "Properties"

        ''' <summary>
        ''' This is the only property whose name differs from its DataMember name. Code that binds
        ''' by property name must use End_Date, while payloads use EndDate and the column mapping
        ''' uses end_date.
        ''' </summary>
        Public Property End_Date() As Global.System.DateTime
            Get
                Return m_EndDate
            End Get
            Set(ByVal value As Global.System.DateTime)
                ' SetFieldValue receives the property name End_Date, not the data member name
                ' EndDate.
                SetFieldValue(m_EndDate, value, "End_Date", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the DataSet reference itself, so edits made to its tables through
        ''' that reference never pass through the setter or SetFieldValue.
        ''' </summary>
        Public Property dsDMV() As Global.System.Data.DataSet
            Get
                Return m_dsDMV
            End Get
            Set(ByVal value As Global.System.Data.DataSet)
                ' A Nothing DataSet is handed to SetFieldValue like any other value, and with
                ' EmitDefaultValue False it is left out of the payload.
                SetFieldValue(m_dsDMV, value, "dsDMV", True)
            End Set
        End Property

        Public Property strData() As String
            Get
                Return m_strData
            End Get
            Set(ByVal value As String)
                ' Every setter passes SetFieldValue the backing field, the new value, the property
                ' name as a string literal, and True. The compiler does not check that literal, so
                ' renaming a property leaves the old name in place until the literal is edited as
                ' well.
                SetFieldValue(m_strData, value, "strData", True)
            End Set
        End Property

        Public Property StrFilePath() As String
            Get
                Return m_StrFilePath
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_StrFilePath, value, "StrFilePath", True)
            End Set
        End Property

        Public Property InterchangeSenderId() As String
            Get
                Return m_InterchangeSenderId
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_InterchangeSenderId, value, "InterchangeSenderId", True)
            End Set
        End Property

        Public Property InterchangeReceiverId() As String
            Get
                Return m_InterchangeReceiverId
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_InterchangeReceiverId, value, "InterchangeReceiverId", True)
            End Set
        End Property

        Public Property ApplicationReceiverCode() As String
            Get
                Return m_ApplicationReceiverCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ApplicationReceiverCode, value, "ApplicationReceiverCode", True)
            End Set
        End Property

        Public Property ApplicationSenderCode() As String
            Get
                Return m_ApplicationSenderCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ApplicationSenderCode, value, "ApplicationSenderCode", True)
            End Set
        End Property

        Public Property ServiceBureauName() As String
            Get
                Return m_ServiceBureauName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ServiceBureauName, value, "ServiceBureauName", True)
            End Set
        End Property

        Public Property StateAbbreviation() As String
            Get
                Return m_StateAbbreviation
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_StateAbbreviation, value, "StateAbbreviation", True)
            End Set
        End Property

        Public Property NextNum() As Integer
            Get
                Return m_NextNum
            End Get
            Set(ByVal value As Integer)
                ' NextNum is an Integer, so it cannot hold values above 2,147,483,647.
                SetFieldValue(m_NextNum, value, "NextNum", True)
            End Set
        End Property

        Public Property LastDateRan() As Date
            Get
                Return m_LastDateRan
            End Get
            Set(ByVal value As Date)
                SetFieldValue(m_LastDateRan, value, "LastDateRan", True)
            End Set
        End Property

        Public Property NAIC() As Integer
            Get
                Return m_NAIC
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NAIC, value, "NAIC", True)
            End Set
        End Property

        Public Property MGA() As Integer
            Get
                Return m_MGA
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_MGA, value, "MGA", True)
            End Set
        End Property

        Public Property CreateNoActivityReport() As Boolean
            Get
                Return m_CreateNoActivityReport
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_CreateNoActivityReport, value, "CreateNoActivityReport", True)
            End Set
        End Property

        ''' <summary>
        ''' Values are stored as plain integers, and no code here limits them to a set of allowed
        ''' values.
        ''' </summary>
        Public Property DmvReportingFequency() As Integer
            Get
                Return m_DmvReportingFequency
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_DmvReportingFequency, value, "DmvReportingFequency", True)
            End Set
        End Property

        ''' <summary>
        ''' Like the other setters, this passes the same property name that the DataMember uses, so
        ''' the two strings must be kept equal if either is renamed.
        ''' </summary>
        Public Property ValidateVin() As Integer
            Get
                Return m_ValidateVin
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ValidateVin, value, "ValidateVin", True)
            End Set
        End Property

        Public Property CompanyNameOverride() As String
            Get
                Return m_CompanyNameOverride
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CompanyNameOverride, value, "CompanyNameOverride", True)
            End Set
        End Property

        Public Property DataIndicator() As Char
            Get
                Return m_DataIndicator
            End Get
            Set(ByVal value As Char)
                ' Assigning Chr(0) looks the same on the wire as never setting the indicator.
                SetFieldValue(m_DataIndicator, value, "DataIndicator", True)
            End Set
        End Property

        ''' <summary>
        ''' This overrides the base Children. The typed Children(Of DMVReport) is built from
        ''' MyBase.Children and returned through the non-generic Children type that the base
        ''' declares.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                ' Created lazily over the base class Children and then reused, so repeated calls
                ' return the same wrapper.
                If m_Children Is Nothing Then m_Children = New Children(Of DMVReport)(MyBase.Children)
                ' After either kind of deserialization m_Children is Nothing, so the first read
                ' builds a fresh wrapper from the base Children as it is at that moment.
                Return m_Children
            End Get
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Runs before any member is written, for both data contract and binary serialization, and
        ''' it changes the live object. Until OnSerializedMethod runs, the getters for these nine
        ''' strings return Nothing for blank values. For example, StateAbbreviation "   " becomes
        ''' Nothing, is not written, and afterwards reads as an empty string.
        ''' </summary>
        <Global.System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' Blank strings become Nothing so EmitDefaultValue False omits them. Whitespace-only
            ' text is not sent.
            If String.IsNullOrWhiteSpace(m_strData) Then m_strData = Nothing
            ' IsNullOrWhiteSpace is true for Nothing as well, so a field that already held Nothing
            ' stays Nothing and is left out.
            If String.IsNullOrWhiteSpace(m_StrFilePath) Then m_StrFilePath = Nothing
            If String.IsNullOrWhiteSpace(m_InterchangeSenderId) Then m_InterchangeSenderId = Nothing
            If String.IsNullOrWhiteSpace(m_InterchangeReceiverId) Then m_InterchangeReceiverId = Nothing
            If String.IsNullOrWhiteSpace(m_ApplicationReceiverCode) Then m_ApplicationReceiverCode = Nothing
            If String.IsNullOrWhiteSpace(m_ApplicationSenderCode) Then m_ApplicationSenderCode = Nothing
            If String.IsNullOrWhiteSpace(m_ServiceBureauName) Then m_ServiceBureauName = Nothing
            If String.IsNullOrWhiteSpace(m_StateAbbreviation) Then m_StateAbbreviation = Nothing
            If String.IsNullOrWhiteSpace(m_CompanyNameOverride) Then m_CompanyNameOverride = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and tests only for Nothing. Non-blank values are therefore unchanged,
        ''' and any field that was blank or Nothing before serialization ends up as String.Empty.
        ''' </summary>
        <Global.System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' Puts back empty strings after writing, so the object keeps its non-Nothing defaults.
            ' Whitespace-only values are now empty.
            If m_strData Is Nothing Then m_strData = String.Empty
            ' Each line here mirrors a line in OnSerializingMethod. If one is missed, that field
            ' stays Nothing in the sender's object after serialization.
            If m_StrFilePath Is Nothing Then m_StrFilePath = String.Empty
            If m_InterchangeSenderId Is Nothing Then m_InterchangeSenderId = String.Empty
            If m_InterchangeReceiverId Is Nothing Then m_InterchangeReceiverId = String.Empty
            If m_ApplicationReceiverCode Is Nothing Then m_ApplicationReceiverCode = String.Empty
            If m_ApplicationSenderCode Is Nothing Then m_ApplicationSenderCode = String.Empty
            If m_ServiceBureauName Is Nothing Then m_ServiceBureauName = String.Empty
            If m_StateAbbreviation Is Nothing Then m_StateAbbreviation = String.Empty
            If m_CompanyNameOverride Is Nothing Then m_CompanyNameOverride = String.Empty
        End Sub

        ''' <summary>
        ''' Runs once all members have been read. With binary serialization, Nothing strings are
        ''' written and read back as Nothing, and this method catches those too. For example, a
        ''' payload carrying only StateAbbreviation leaves the other eight strings Nothing until the
        ''' lines below set them to String.Empty.
        ''' </summary>
        <Global.System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' Members left out of the payload arrive as Nothing because field initializers do not
            ' run on deserialization. This restores the empty-string defaults.
            If m_strData Is Nothing Then m_strData = String.Empty
            ' This only replaces Nothing. A whitespace-only value that arrives from a sender not
            ' using this class's callbacks is kept as it is.
            If m_StrFilePath Is Nothing Then m_StrFilePath = String.Empty
            If m_InterchangeSenderId Is Nothing Then m_InterchangeSenderId = String.Empty
            If m_InterchangeReceiverId Is Nothing Then m_InterchangeReceiverId = String.Empty
            If m_ApplicationReceiverCode Is Nothing Then m_ApplicationReceiverCode = String.Empty
            If m_ApplicationSenderCode Is Nothing Then m_ApplicationSenderCode = String.Empty
            If m_ServiceBureauName Is Nothing Then m_ServiceBureauName = String.Empty
            If m_StateAbbreviation Is Nothing Then m_StateAbbreviation = String.Empty
            ' Non-string members need no handling here, because their type defaults (0, False,
            ' MinValue, Chr(0)) already match what an omitted member reads back as.
            If m_CompanyNameOverride Is Nothing Then m_CompanyNameOverride = String.Empty
        End Sub

#End Region

    End Class

End Namespace
