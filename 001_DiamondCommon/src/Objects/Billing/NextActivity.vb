' Carries five text values and one amount, with no table mapping, for data-contract transfer. The
' constructor starts every string at String.Empty, and the three serialization hooks keep that
' rule across a transfer. Blank strings are sent as Nothing, which EmitDefaultValue False leaves
' out. They are turned back into String.Empty on the sender once writing ends and on the receiver
' once reading ends.
Imports System.Runtime.Serialization

Namespace Objects.Billing
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class NextActivity
        Inherits InsObject

#Region "Member Variables"

        ''' <summary>
        ''' The date-like members here are plain strings, so this class does no parsing or
        ''' InsDateTime handling of them; the text set is the text sent.
        ''' </summary>
        <DataMember(Name:="Canceldate", EmitDefaultValue:=False)> _
        Protected m_Canceldate As String
        ''' <summary>
        ''' An Amount of 0 is omitted from the output because of EmitDefaultValue False and is read
        ''' back as 0, the Decimal default.
        ''' </summary>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)> _
        Protected m_Amount As Decimal
        <DataMember(Name:="ActivityDate", EmitDefaultValue:=False)> _
        Protected m_ActivityDate As String
        <DataMember(Name:="NextDueDate", EmitDefaultValue:=False)> _
        Protected m_NextDueDate As String
        <DataMember(Name:="ActivityType", EmitDefaultValue:=False)> _
        Protected m_ActivityType As String
        <DataMember(Name:="NoticeDueCaption", EmitDefaultValue:=False)> _
        Protected m_NoticeDueCaption As String

#End Region

#Region "Properties"

        Public Property Canceldate() As String
            Get
                Return m_Canceldate
            End Get
            Set(ByVal value As String)
                ' Setters pass the field, value, property name and True to the base SetFieldValue;
                ' the names are string literals, so a rename has to update them by hand.
                MyBase.SetFieldValue(m_Canceldate, value, "Canceldate", True)
            End Set
        End Property

        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                MyBase.SetFieldValue(m_Amount, value, "Amount", True)
            End Set
        End Property

        Public Property ActivityDate() As String
            Get
                Return m_ActivityDate
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue(m_ActivityDate, value, "ActivityDate", True)
            End Set
        End Property

        Public Property NextDueDate() As String
            Get
                Return m_NextDueDate
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue(m_NextDueDate, value, "NextDueDate", True)
            End Set
        End Property

        Public Property ActivityType() As String
            Get
                Return m_ActivityType
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue(m_ActivityType, value, "ActivityType", True)
            End Set
        End Property

        Public Property NoticeDueCaption() As String
            Get
                Return m_NoticeDueCaption
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue(m_NoticeDueCaption, value, "NoticeDueCaption", True)
            End Set
        End Property

#End Region

#Region "Constructors"

        ''' <summary>
        ''' Without these assignments the string fields would start as Nothing; deserialization does
        ''' not run this constructor, so OnDeserializedMethod repeats the same assignments for the
        ''' received copy.
        ''' </summary>
        Public Sub New()
            m_Canceldate = String.Empty
            m_ActivityDate = String.Empty
            m_NextDueDate = String.Empty
            m_ActivityType = String.Empty
            m_NoticeDueCaption = String.Empty
        End Sub

#End Region

#Region "Methods"

        '
        ' Set Nothing values before serialization
        ' 
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
            ' Each blank string, meaning Nothing, empty or whitespace only, is set to Nothing so
            ' it is omitted from the output; for example an ActivityType of "  " is not written at
            ' all.
            If String.IsNullOrWhiteSpace(m_Canceldate) Then
                m_Canceldate = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ActivityDate) Then
                m_ActivityDate = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_NextDueDate) Then
                m_NextDueDate = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ActivityType) Then
                m_ActivityType = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_NoticeDueCaption) Then
                m_NoticeDueCaption = Nothing
            End If
        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
            ' Restores String.Empty on the live object after writing, so a whitespace-only value
            ' such as "  " ends up as String.Empty on the sender as well as the receiver.
            If m_Canceldate Is Nothing Then
                m_Canceldate = String.Empty
            End If
            If m_ActivityDate Is Nothing Then
                m_ActivityDate = String.Empty
            End If
            If m_NextDueDate Is Nothing Then
                m_NextDueDate = String.Empty
            End If
            If m_ActivityType Is Nothing Then
                m_ActivityType = String.Empty
            End If
            If m_NoticeDueCaption Is Nothing Then
                m_NoticeDueCaption = String.Empty
            End If
        End Sub
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
            ' A member left out of the data stays Nothing on the new copy because no constructor
            ' ran; each is set to String.Empty here so the getters, which return their fields
            ' unchecked, do not hand out Nothing after a transfer.
            If m_Canceldate Is Nothing Then
                m_Canceldate = String.Empty
            End If
            If m_ActivityDate Is Nothing Then
                m_ActivityDate = String.Empty
            End If
            If m_NextDueDate Is Nothing Then
                m_NextDueDate = String.Empty
            End If
            If m_ActivityType Is Nothing Then
                m_ActivityType = String.Empty
            End If
            If m_NoticeDueCaption Is Nothing Then
                m_NoticeDueCaption = String.Empty
            End If
        End Sub

#End Region

    End Class
End Namespace
