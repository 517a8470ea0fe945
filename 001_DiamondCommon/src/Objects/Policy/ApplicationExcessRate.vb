' Holds one excess-rate entry of an application: identifying numbers, two dates, coverage and
' classification text, premium figures kept as strings, and up to three rated-operation addresses.
' Setters go through the inherited SetFieldValue, passing the field, a name and a flag that is
' True for the scalar fields and False for the three Address fields. The Children property exposes
' the three addresses to the inherited child framework through named getter and setter lambdas,
' built once on first use. Serialization hooks null out blank strings and move empty InsDateTime
' values into their nothing state before writing. They then restore empty values after writing and
' again after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy

Namespace Objects.Policy
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ApplicationExcessRate
        Inherits InsObject
        Implements Interfaces.IStatusCode

#Region " Private Fields "

        ''' <summary>
        ''' This Integer, like the others and the Boolean below, defaults to 0 or False and is not
        ''' written in that state because of EmitDefaultValue:=False. A reader therefore cannot tell
        ''' a stored 0 from an absent member.
        ''' </summary>
        <DataMember(Name:="QuestionnaireNum", EmitDefaultValue:=False)> _
        Private m_QuestionnaireNum As Integer

        <DataMember(Name:="Application", EmitDefaultValue:=False)> _
        Private m_Application As Integer

        <DataMember(Name:="PrintNotice", EmitDefaultValue:=False)> _
        Private m_PrintNotice As Boolean

        ''' <summary>
        ''' Paired with m_DateFiled in every serialization hook. An empty value becomes the
        ''' InsDateTime nothing state before writing, and that state is turned back to empty
        ''' afterwards.
        ''' </summary>
        <DataMember(Name:="SysDate", EmitDefaultValue:=False)> _
        Private m_SysDate As InsDateTime

        <DataMember(Name:="DateFiled", EmitDefaultValue:=False)> _
        Private m_DateFiled As InsDateTime

        <DataMember(Name:="ExposureDescription", EmitDefaultValue:=False)> _
        Private m_ExposureDescription As String = String.Empty

        <DataMember(Name:="CoverageType", EmitDefaultValue:=False)> _
        Private m_CoverageType As String = String.Empty

        <DataMember(Name:="CoverageLimits", EmitDefaultValue:=False)> _
        Private m_CoverageLimits As String = String.Empty

        <DataMember(Name:="DeductibleRetention", EmitDefaultValue:=False)> _
        Private m_DeductibleRetention As String = String.Empty

        <DataMember(Name:="ClassificationCode", EmitDefaultValue:=False)> _
        Private m_ClassificationCode As String = String.Empty

        <DataMember(Name:="ClassificationDescription", EmitDefaultValue:=False)> _
        Private m_ClassificationDescription As String = String.Empty

        <DataMember(Name:="UnitsOfExposure", EmitDefaultValue:=False)> _
        Private m_UnitsOfExposure As String = String.Empty

        ''' <summary>
        ''' Rate, PolicyPremium, Taxes and Total are held as text, and nothing in this class parses,
        ''' sums or checks them. In particular, Total is not derived from PolicyPremium and Taxes
        ''' here.
        ''' </summary>
        <DataMember(Name:="Rate", EmitDefaultValue:=False)> _
        Private m_Rate As String = String.Empty

        <DataMember(Name:="PolicyPremium", EmitDefaultValue:=False)> _
        Private m_PolicyPremium As String = String.Empty

        <DataMember(Name:="Taxes", EmitDefaultValue:=False)> _
        Private m_Taxes As String = String.Empty

        <DataMember(Name:="Total", EmitDefaultValue:=False)> _
        Private m_Total As String = String.Empty

        <DataMember(Name:="AppExcessRatesReasonId", EmitDefaultValue:=False)> _
        Private m_AppExcessRatesReasonId As Integer

        ''' <summary>
        ''' The three rated-operation addresses start as Nothing and are reachable both through
        ''' their properties and through the Children registry built below.
        ''' </summary>
        <DataMember(Name:="RatedOperation1", EmitDefaultValue:=False)> _
        Private m_RatedOperation1 As Address

        <DataMember(Name:="RatedOperation2", EmitDefaultValue:=False)> _
        Private m_RatedOperation2 As Address

        <DataMember(Name:="RatedOperation3", EmitDefaultValue:=False)> _
        Private m_RatedOperation3 As Address

        <DataMember(Name:="RiskNum", EmitDefaultValue:=False)> _
        Private m_RiskNum As Integer

        ''' <summary>
        ''' Protected, unlike the other fields, and exposed only through StatusCode, which satisfies
        ''' IStatusCode.
        ''' </summary>
        <DataMember(Name:="DetailStatusCode", EmitDefaultValue:=False)> _
        Protected m_DetailStatusCode As Integer

        ''' <summary>
        ''' Marked NonSerialized and not a DataMember, so the cached registry is never written.
        ''' After reading it is Nothing, and the Children getter rebuilds it on first use.
        ''' </summary>
        <NonSerialized()> _
        Private m_Children As Objects.Children(Of ApplicationExcessRate)

#End Region

#Region " Public Properties "

        Public Property QuestionnaireNum() As Integer
            Get
                Return m_QuestionnaireNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_QuestionnaireNum, value, "QuestionnaireNum", True)
            End Set
        End Property

        Public Property Application() As Integer
            Get
                Return m_Application
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Application, value, "Application", True)
            End Set
        End Property

        Public Property PrintNotice() As Boolean
            Get
                Return m_PrintNotice
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_PrintNotice, value, "PrintNotice", True)
            End Set
        End Property

        ''' <summary>
        ''' SysDate and DateFiled return the stored InsDateTime directly, with no lazy creation,
        ''' unlike the ApplicantNum getter in the employment record.
        ''' </summary>
        Public Property SysDate() As InsDateTime
            Get
                Return m_SysDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_SysDate, value, "SysDate", True)
            End Set
        End Property

        Public Property DateFiled() As InsDateTime
            Get
                Return m_DateFiled
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_DateFiled, value, "DateFiled", True)
            End Set
        End Property

        Public Property ExposureDescription() As String
            Get
                Return m_ExposureDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ExposureDescription, value, "ExposureDescription", True)
            End Set
        End Property

        Public Property CoverageType() As String
            Get
                Return m_CoverageType
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CoverageType, value, "CoverageType", True)
            End Set
        End Property

        Public Property CoverageLimits() As String
            Get
                Return m_CoverageLimits
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CoverageLimits, value, "CoverageLimits", True)
            End Set
        End Property

        Public Property DeductibleRetention() As String
            Get
                Return m_DeductibleRetention
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_DeductibleRetention, value, "DeductibleRetention", True)
            End Set
        End Property

        Public Property ClassificationCode() As String
            Get
                Return m_ClassificationCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ClassificationCode, value, "ClassificationCode", True)
            End Set
        End Property

        Public Property ClassificationDescription() As String
            Get
                Return m_ClassificationDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ClassificationDescription, value, "ClassificationDescription", True)
            End Set
        End Property

        Public Property UnitsOfExposure() As String
            Get
                Return m_UnitsOfExposure
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_UnitsOfExposure, value, "UnitsOfExposure", True)
            End Set
        End Property

        Public Property Rate() As String
            Get
                Return m_Rate
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Rate, value, "Rate", True)
            End Set
        End Property

        Public Property PolicyPremium() As String
            Get
                Return m_PolicyPremium
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PolicyPremium, value, "PolicyPremium", True)
            End Set
        End Property

        Public Property Taxes() As String
            Get
                Return m_Taxes
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Taxes, value, "Taxes", True)
            End Set
        End Property

        Public Property Total() As String
            Get
                Return m_Total
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Total, value, "Total", True)
            End Set
        End Property

        Public Property AppExcessRatesReasonId() As Integer
            Get
                Return m_AppExcessRatesReasonId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AppExcessRatesReasonId, value, "AppExcessRatesReasonId", True)
            End Set
        End Property

        Public Property RatedOperation1() As Address
            Get
                Return m_RatedOperation1
            End Get
            Set(ByVal value As Address)
                ' Passes False as the last argument, where every scalar setter in this class
                ' passes True. Keep that distinction if another Address property is added.
                SetFieldValue(m_RatedOperation1, value, "RatedOperation1", False)
            End Set
        End Property

        Public Property RatedOperation2() As Address
            Get
                Return m_RatedOperation2
            End Get
            Set(ByVal value As Address)
                SetFieldValue(m_RatedOperation2, value, "RatedOperation2", False)
            End Set
        End Property

        Public Property RatedOperation3() As Address
            Get
                Return m_RatedOperation3
            End Get
            Set(ByVal value As Address)
                SetFieldValue(m_RatedOperation3, value, "RatedOperation3", False)
            End Set
        End Property

        Public Property RiskNum() As Integer
            Get
                Return m_RiskNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_RiskNum, value, "RiskNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The interface member is named StatusCode, but the backing field and the name passed to
        ''' SetFieldValue are DetailStatusCode, matching the DataMember name.
        ''' </summary>
        Public Property StatusCode() As Integer Implements Diamond.Common.Objects.Interfaces.IStatusCode.StatusCode
            Get
                Return m_DetailStatusCode
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_DetailStatusCode, value, "DetailStatusCode", True)
            End Set
        End Property

#End Region

#Region " Public Methods "

        ''' <summary>
        ''' An explicit parameterless constructor; the field initializers that make each string
        ''' String.Empty run as part of it.
        ''' </summary>
        Public Sub New()
        End Sub

#End Region

#Region " Public Overridable Properties "

        Public Overrides ReadOnly Property Children() As Objects.Children
            Get
                ' Built once and cached, so every later call returns the same instance. The
                ' registry is constructed from MyBase.Children, so the base class's children are
                ' carried alongside the three added here.
                If m_Children Is Nothing Then
                    m_Children = New Objects.Children(Of ApplicationExcessRate)(MyBase.Children)
                    ' Each entry pairs a name with a getter lambda and a setter lambda over an
                    ' ApplicationExcessRate, and the names match the property names. Adding an
                    ' Address property means adding a matching line here.
                    m_Children.Add(Of Address)("RatedOperation1", Function(x) x.RatedOperation1, Sub(x, y) x.RatedOperation1 = y)
                    m_Children.Add(Of Address)("RatedOperation2", Function(x) x.RatedOperation2, Sub(x, y) x.RatedOperation2 = y)
                    m_Children.Add(Of Address)("RatedOperation3", Function(x) x.RatedOperation3, Sub(x, y) x.RatedOperation3 = y)
                End If
                Return m_Children
            End Get
        End Property

#End Region

#Region " Serialization Methods "

        '******************************************************************************
        '                        Serialization Event Methods
        '
        ' Do not remove or change these methods! These methods can be modified if 
        ' necessary, but do not delete them!
        '******************************************************************************
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank includes whitespace, so a Rate of " " is written as absent and afterwards left
            ' as "", losing the space.
            If String.IsNullOrWhiteSpace(m_ExposureDescription) Then m_ExposureDescription = Nothing
            If String.IsNullOrWhiteSpace(m_CoverageType) Then m_CoverageType = Nothing
            If String.IsNullOrWhiteSpace(m_CoverageLimits) Then m_CoverageLimits = Nothing
            If String.IsNullOrWhiteSpace(m_DeductibleRetention) Then m_DeductibleRetention = Nothing
            If String.IsNullOrWhiteSpace(m_ClassificationCode) Then m_ClassificationCode = Nothing
            If String.IsNullOrWhiteSpace(m_ClassificationDescription) Then m_ClassificationDescription = Nothing
            If String.IsNullOrWhiteSpace(m_UnitsOfExposure) Then m_UnitsOfExposure = Nothing
            If String.IsNullOrWhiteSpace(m_Rate) Then m_Rate = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyPremium) Then m_PolicyPremium = Nothing
            If String.IsNullOrWhiteSpace(m_Taxes) Then m_Taxes = Nothing
            If String.IsNullOrWhiteSpace(m_Total) Then m_Total = Nothing

            ' Mirrors the string handling above for the two dates. An empty date is moved into the
            ' nothing state, which OnSerializedMethod later turns back into empty.
            If Me.m_SysDate.IsEmpty Then
                Me.m_SysDate.SetToNothing()
            End If
            If Me.m_DateFiled.IsEmpty Then
                Me.m_DateFiled.SetToNothing()
            End If
        End Sub

        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores the string defaults after writing. Without this, every serialize call would
            ' leave these fields as Nothing on the live object.
            If Me.m_ExposureDescription Is Nothing Then
                Me.m_ExposureDescription = String.Empty
            End If
            If Me.m_CoverageType Is Nothing Then
                Me.m_CoverageType = String.Empty
            End If
            If Me.m_CoverageLimits Is Nothing Then
                Me.m_CoverageLimits = String.Empty
            End If
            If Me.m_DeductibleRetention Is Nothing Then
                Me.m_DeductibleRetention = String.Empty
            End If
            If Me.m_ClassificationCode Is Nothing Then
                Me.m_ClassificationCode = String.Empty
            End If
            If Me.m_ClassificationDescription Is Nothing Then
                Me.m_ClassificationDescription = String.Empty
            End If
            If Me.m_UnitsOfExposure Is Nothing Then
                Me.m_UnitsOfExposure = String.Empty
            End If
            If Me.m_Rate Is Nothing Then
                Me.m_Rate = String.Empty
            End If
            If Me.m_PolicyPremium Is Nothing Then
                Me.m_PolicyPremium = String.Empty
            End If
            If Me.m_Taxes Is Nothing Then
                Me.m_Taxes = String.Empty
            End If
            If Me.m_Total Is Nothing Then
                Me.m_Total = String.Empty
            End If

            ' Reverses the date change made in OnSerializingMethod, so the object is back in the
            ' empty state, not the nothing state, once writing finishes.
            If Me.m_SysDate.IsNothing Then
                Me.m_SysDate.SetToEmpty()
            End If
            If Me.m_DateFiled.IsNothing Then
                Me.m_DateFiled.SetToEmpty()
            End If
        End Sub

        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Members skipped on write come back as Nothing, because the deserialized instance is
            ' created without running field initializers. These checks give them the same
            ' String.Empty default a newly constructed object has.
            If Me.m_ExposureDescription Is Nothing Then
                Me.m_ExposureDescription = String.Empty
            End If
            If Me.m_CoverageType Is Nothing Then
                Me.m_CoverageType = String.Empty
            End If
            If Me.m_CoverageLimits Is Nothing Then
                Me.m_CoverageLimits = String.Empty
            End If
            If Me.m_DeductibleRetention Is Nothing Then
                Me.m_DeductibleRetention = String.Empty
            End If
            If Me.m_ClassificationCode Is Nothing Then
                Me.m_ClassificationCode = String.Empty
            End If
            If Me.m_ClassificationDescription Is Nothing Then
                Me.m_ClassificationDescription = String.Empty
            End If
            If Me.m_UnitsOfExposure Is Nothing Then
                Me.m_UnitsOfExposure = String.Empty
            End If
            If Me.m_Rate Is Nothing Then
                Me.m_Rate = String.Empty
            End If
            If Me.m_PolicyPremium Is Nothing Then
                Me.m_PolicyPremium = String.Empty
            End If
            If Me.m_Taxes Is Nothing Then
                Me.m_Taxes = String.Empty
            End If
            If Me.m_Total Is Nothing Then
                Me.m_Total = String.Empty
            End If

            ' Applies the same nothing-to-empty rule to the two dates after reading. A date read
            ' in the nothing state is therefore presented as empty, matching the state the object
            ' has after writing.
            If Me.m_SysDate.IsNothing Then
                Me.m_SysDate.SetToEmpty()
            End If
            If Me.m_DateFiled.IsNothing Then
                Me.m_DateFiled.SetToEmpty()
            End If
        End Sub

#End Region

    End Class
End Namespace
