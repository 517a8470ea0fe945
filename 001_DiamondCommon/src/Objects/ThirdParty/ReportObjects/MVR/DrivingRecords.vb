' Holds one report entry as six strings, each starting as String.Empty: a type, two dates, a
' description, violation text and points. Setters pass the value, the property name and True to
' the inherited SetFieldValue, and getters return the field as stored. Before writing, the
' serialization hooks set blank fields to Nothing so they are omitted from the output. After
' writing and after reading, they set any Nothing field back to String.Empty.
Imports Ralrolor.RuleEngine.Common
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.MVR
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class DrivingRecords
        Inherits InsObject

#Region " Class Member Declarations "

        <DataMember(Name:="Type", Emitdefaultvalue:=False)> Private m_Type As String = String.Empty
        ''' <summary>
        ''' Both dates are plain strings. Nothing here parses them or enforces an order between
        ''' ViolationDate and ConvictionDate.
        ''' </summary>
        <DataMember(Name:="ViolationDate", Emitdefaultvalue:=False)> Private m_ViolationDate As String = String.Empty
        <DataMember(Name:="ConvictionDate", Emitdefaultvalue:=False)> Private m_ConvictionDate As String = String.Empty
        <DataMember(Name:="Description", Emitdefaultvalue:=False)> Private m_Description As String = String.Empty
        <DataMember(Name:="Violation", Emitdefaultvalue:=False)> Private m_Violation As String = String.Empty
        ''' <summary>
        ''' Points is text, not a number, so anything that totals points must parse each value. A
        ''' blank value is dropped on serialization and reads back as String.Empty, not as "0".
        ''' </summary>
        <DataMember(Name:="Points", Emitdefaultvalue:=False)> Private m_Points As String = String.Empty

#End Region 'Class Member Declarations


#Region " Public Properties "

        '''<summary>Gets or sets the value for Type</summary>
        Public Property Type() As String
            Get
                Return m_Type
            End Get
            Set(ByVal value As String)
                ' Each setter passes its own property name as a literal. Keep the literal in step
                ' with the property when renaming, because nothing ties them together at compile
                ' time.
                Me.SetFieldValue(m_Type, value, "Type", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for ViolationDate</summary>
        Public Property ViolationDate() As String
            Get
                Return m_ViolationDate
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_ViolationDate, value, "ViolationDate", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for ConvictionDate</summary>
        Public Property ConvictionDate() As String
            Get
                Return m_ConvictionDate
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_ConvictionDate, value, "ConvictionDate", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for Description</summary>
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for Violation</summary>
        Public Property Violation() As String
            Get
                Return m_Violation
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Violation, value, "Violation", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for Points</summary>
        Public Property Points() As String
            Get
                Return m_Points
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Points, value, "Points", True)
            End Set
        End Property
#End Region

#Region " Custom Serialization "

        ''' <summary>
        ''' Trace a record with Type="A", Points=" " and the other fields untouched. Points and the
        ''' four empty fields become Nothing and are omitted, so only Type is written.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Type) Then
                m_Type = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ViolationDate) Then
                m_ViolationDate = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ConvictionDate) Then
                m_ConvictionDate = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Violation) Then
                m_Violation = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Points) Then
                m_Points = Nothing
            End If

        End Sub

        ''' <summary>
        ''' After that write, Points and the four other blanks are set to String.Empty. Points does
        ''' not go back to " ".
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Type Is Nothing Then
                m_Type = String.Empty
            End If

            If m_ViolationDate Is Nothing Then
                m_ViolationDate = String.Empty
            End If

            If m_ConvictionDate Is Nothing Then
                m_ConvictionDate = String.Empty
            End If

            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If

            If m_Violation Is Nothing Then
                m_Violation = String.Empty
            End If

            If m_Points Is Nothing Then
                m_Points = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' Reading that output back gives Type="A" and String.Empty for the five missing members.
        ''' Missing members are never assigned and the field initializers do not run, so this hook
        ''' supplies the empty strings.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Type Is Nothing Then
                m_Type = String.Empty
            End If

            If m_ViolationDate Is Nothing Then
                m_ViolationDate = String.Empty
            End If

            If m_ConvictionDate Is Nothing Then
                m_ConvictionDate = String.Empty
            End If

            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If

            If m_Violation Is Nothing Then
                m_Violation = String.Empty
            End If

            If m_Points Is Nothing Then
                m_Points = String.Empty
            End If

        End Sub
#End Region

    End Class
End Namespace
