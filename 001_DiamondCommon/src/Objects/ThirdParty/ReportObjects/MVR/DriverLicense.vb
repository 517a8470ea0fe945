' Holds five license fields of a report as strings, each starting as String.Empty. Setters pass
' the new value to the inherited SetFieldValue along with the property name and True, and getters
' return the field directly. The serializer calls three hooks in order: before writing, blank
' fields are set to Nothing so EmitDefaultValue:=False omits them; after writing and after
' reading, Nothing is turned back into String.Empty.
Imports Ralrolor.RuleEngine.Common
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.MVR
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class DriverLicense
        Inherits InsObject

#Region " Class Member Declarations "

        ''' <summary>
        ''' These fields are Private, so outside code can change them only through the setters. The
        ''' serialization hooks are the one place that assigns them directly.
        ''' </summary>
        <DataMember(Name:="LicenseClass", Emitdefaultvalue:=False)> Private m_LicenseClass As String = String.Empty
        <DataMember(Name:="Issued", Emitdefaultvalue:=False)> Private m_Issued As String = String.Empty
        ''' <summary>
        ''' Issued and Expires are kept as text. Nothing here parses or compares them as dates, so
        ''' whatever format the source supplied passes through unchanged.
        ''' </summary>
        <DataMember(Name:="Expires", Emitdefaultvalue:=False)> Private m_Expires As String = String.Empty
        <DataMember(Name:="Status", Emitdefaultvalue:=False)> Private m_Status As String = String.Empty
        <DataMember(Name:="Restrictions", Emitdefaultvalue:=False)> Private m_Restrictions As String = String.Empty

#End Region 'Class Member Declarations


#Region " Public Properties "

        '''<summary>Gets or sets the value for LicenseClass</summary>
        Public Property LicenseClass() As String
            Get
                Return m_LicenseClass
            End Get
            Set(ByVal value As String)
                ' The property name is passed as a string literal that the compiler does not
                ' check, so it must be edited along with the property if the property is renamed.
                Me.SetFieldValue(m_LicenseClass, value, "LicenseClass", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for Issued</summary>
        Public Property Issued() As String
            Get
                Return m_Issued
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Issued, value, "Issued", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for Expires</summary>
        Public Property Expires() As String
            Get
                Return m_Expires
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Expires, value, "Expires", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for Status</summary>
        Public Property Status() As String
            Get
                Return m_Status
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Status, value, "Status", True)
            End Set
        End Property
        '''<summary>Gets or sets the value for Restrictions</summary>
        Public Property Restrictions() As String
            Get
                Return m_Restrictions
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_Restrictions, value, "Restrictions", True)
            End Set
        End Property
#End Region

#Region " Custom Serialization "

        ''' <summary>
        ''' EmitDefaultValue:=False skips a string only when it is Nothing. Empty and
        ''' whitespace-only values are therefore set to Nothing here first, and a Status of " " is
        ''' written as absent.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_LicenseClass) Then
                m_LicenseClass = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Issued) Then
                m_Issued = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Expires) Then
                m_Expires = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Status) Then
                m_Status = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Restrictions) Then
                m_Restrictions = Nothing
            End If

        End Sub

        ''' <summary>
        ''' The restore assigns the fields directly rather than going through the setters and
        ''' SetFieldValue.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_LicenseClass Is Nothing Then
                m_LicenseClass = String.Empty
            End If

            If m_Issued Is Nothing Then
                m_Issued = String.Empty
            End If

            If m_Expires Is Nothing Then
                m_Expires = String.Empty
            End If

            If m_Status Is Nothing Then
                m_Status = String.Empty
            End If

            If m_Restrictions Is Nothing Then
                m_Restrictions = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' This fills in String.Empty for each member that was missing from the input, because
        ''' reading does not run the field initializers.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_LicenseClass Is Nothing Then
                m_LicenseClass = String.Empty
            End If

            If m_Issued Is Nothing Then
                m_Issued = String.Empty
            End If

            If m_Expires Is Nothing Then
                m_Expires = String.Empty
            End If

            If m_Status Is Nothing Then
                m_Status = String.Empty
            End If

            If m_Restrictions Is Nothing Then
                m_Restrictions = String.Empty
            End If

        End Sub
#End Region

    End Class
End Namespace
