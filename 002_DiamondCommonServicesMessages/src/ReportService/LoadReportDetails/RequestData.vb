' Carries the input for loading one report's details. It names the report by id and by name, gives
' a user id, a system date and a set of policy and claim numbers, and holds flags named FirstCall,
' LoadForSave, ReturnPDF and ReturnReportParts. It inherits InsObject rather than RequestDataBase.
' Every member is serialized from its private field with EmitDefaultValue False, so zeros, False
' and Nothing are left out. ReportName is the one string, and three serialization callbacks keep
' it from being sent blank and restore it to an empty string afterward.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.Reports

Namespace ReportService.LoadReportDetails
    <Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits Objects.InsObject

        Public Sub New()
        End Sub

#Region " Properties "

        ''' <summary>
        ''' ReportId and ReportName are separate members; either may be left at its default, and a
        ''' ReportId of 0 is not sent.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ReportId", EmitDefaultValue:=False)> _
        Private m_ReportId As Integer
        Public Property ReportId() As Integer
            Get
                Return m_ReportId
            End Get
            Set(ByVal value As Integer)
                m_ReportId = value
            End Set
        End Property

        <Runtime.Serialization.DataMember(Name:="ReportName", EmitDefaultValue:=False)> _
        Private m_ReportName As String
        Public Property ReportName() As String
            Get
                Return m_ReportName
            End Get
            Set(ByVal value As String)
                m_ReportName = value
            End Set
        End Property

        ''' <summary>
        ''' A UsersId of 0 is omitted like the other ids.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Private m_UsersId As Integer
        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Integer)
                m_UsersId = value
            End Set
        End Property

        ''' <summary>
        ''' A Date left at Date.MinValue, its default, is not emitted, so an unset SystemDate
        ''' arrives as Date.MinValue.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="SystemDate", EmitDefaultValue:=False)> _
        <DataField("systemdate")> _
        Private m_SystemDate As Date
        Public Property SystemDate() As Date
            Get
                Return m_SystemDate
            End Get
            Set(ByVal value As Date)
                m_SystemDate = value
            End Set
        End Property

        ''' <summary>
        ''' PolicyId and PolicyImageNum are plain integers in which 0 is never sent, so 0 cannot be
        ''' told apart from a value never set.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        <Runtime.Serialization.DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Private m_PolicyImageNum As Integer
        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        ''' <summary>
        ''' ClaimControlId, ClaimantNum, ClaimFeatureNum and ClaimTransactionNum are each sent only
        ''' when nonzero.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        <Runtime.Serialization.DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Private m_ClaimantNum As Integer
        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = value
            End Set
        End Property

        <Runtime.Serialization.DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> _
        Private m_ClaimFeatureNum As Integer
        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimFeatureNum = value
            End Set
        End Property

        <Runtime.Serialization.DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)> _
        Private m_ClaimTransactionNum As Integer
        Public Property ClaimTransactionNum() As Integer
            Get
                Return m_ClaimTransactionNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimTransactionNum = value
            End Set
        End Property

        <Runtime.Serialization.DataMember(Name:="ClaimFormsId", EmitDefaultValue:=False)> _
        Private m_ClaimFormsId As Integer
        Public Property ClaimFormsId() As Integer
            Get
                Return m_ClaimFormsId
            End Get
            Set(ByVal value As Integer)
                m_ClaimFormsId = value
            End Set
        End Property

        ''' <summary>
        ''' The = False initializers equal the Boolean default. DataContractSerializer does not run
        ''' field initializers when it deserializes, but that makes no difference here, and a False
        ''' flag is omitted either way.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="FirstCall", EmitDefaultValue:=False)> _
        Private m_FirstCall As Boolean = False
        Public Property FirstCall() As Boolean
            Get
                Return m_FirstCall
            End Get
            Set(ByVal value As Boolean)
                m_FirstCall = value
            End Set
        End Property

        <Runtime.Serialization.DataMember(Name:="LoadForSave", EmitDefaultValue:=False)> _
        Private m_LoadForSave As Boolean = False
        Public Property LoadForSave() As Boolean
            Get
                Return m_LoadForSave
            End Get
            Set(ByVal value As Boolean)
                m_LoadForSave = value
            End Set
        End Property

        ''' <summary>
        ''' ClaimControlPropertyNum, ClaimControlVehicleNum and ClaimAppraisalNum follow the same
        ''' rule: a value of 0 is not serialized.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimControlPropertyNum", EmitDefaultValue:=False)> _
        Private m_ClaimControlPropertyNum As Integer
        Public Property ClaimControlPropertyNum() As Integer
            Get
                Return m_ClaimControlPropertyNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlPropertyNum = value
            End Set
        End Property

        <Runtime.Serialization.DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)> _
        Private m_ClaimControlVehicleNum As Integer
        Public Property ClaimControlVehicleNum() As Integer
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlVehicleNum = value
            End Set
        End Property

        <Runtime.Serialization.DataMember(Name:="ClaimAppraisalNum", EmitDefaultValue:=False)> _
        Private m_ClaimAppraisalNum As Integer
        Public Property ClaimAppraisalNum() As Integer
            Get
                Return m_ClaimAppraisalNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimAppraisalNum = value
            End Set
        End Property

        ''' <summary>
        ''' ReturnPDF and ReturnReportParts are sent only when True; a receiver that finds them
        ''' missing reads False.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ReturnPDF", EmitDefaultValue:=False)> _
        Private m_ReturnPDF As Boolean = False
        Public Property ReturnPDF() As Boolean
            Get
                Return m_ReturnPDF
            End Get
            Set(ByVal value As Boolean)
                m_ReturnPDF = value
            End Set
        End Property

        <Runtime.Serialization.DataMember(Name:="ReturnReportParts", EmitDefaultValue:=False)> _
        Private m_ReturnReportParts As Boolean = False
        Public Property ReturnReportParts() As Boolean
            Get
                Return m_ReturnReportParts
            End Get
            Set(ByVal value As Boolean)
                m_ReturnReportParts = value
            End Set
        End Property

#End Region


#Region " Serialization Methods "

        ''' <summary>
        ''' Runs just before serialization. A ReportName that is Nothing, empty or only whitespace
        ''' is set to Nothing, so EmitDefaultValue False drops it from the message instead of
        ''' sending a blank name; for example "   " becomes Nothing and is not written.
        ''' </summary>
        <Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(context As Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_ReportName) Then
                m_ReportName = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after serialization and turns the Nothing left by OnSerializingMethod back into
        ''' String.Empty, so code using the object after it is sent does not see Nothing. A name of
        ''' "   " ends up as "", not as its original whitespace.
        ''' </summary>
        <Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(context As Runtime.Serialization.StreamingContext)
            If m_ReportName Is Nothing Then m_ReportName = String.Empty
        End Sub

        ''' <summary>
        ''' Runs after deserialization. If ReportName was absent from the message the field is still
        ''' Nothing, and this sets it to String.Empty, so readers of ReportName get an empty string.
        ''' </summary>
        <Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As Runtime.Serialization.StreamingContext)
            If m_ReportName Is Nothing Then m_ReportName = String.Empty
        End Sub

#End Region

    End Class
End Namespace
