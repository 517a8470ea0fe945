' Carries three strings that identify who requests a third-party report (requestor name, company
' name and classification) as a serializable data contract based on InsObject. Setters route
' through SetFieldValue, and IsEmpty reports whether any of the three has content. Three
' serialization callbacks turn blank strings into Nothing before writing and back into
' String.Empty after writing and after reading.
Imports System.Linq.Expressions
Imports System.Runtime.Serialization


Namespace Objects.ThirdParty
    <Global.System.SerializableAttribute(),
 Global.System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class RequestorIdentification
        Inherits InsObject
#Region "Member Variables"


        <DataMember(Name:="RequestorName", EmitDefaultValue:=False)>
        Protected m_RequestorName As String = String.Empty

        <DataMember(Name:="CompanyName", EmitDefaultValue:=False)>
        Protected m_CompanyName As String = String.Empty

        <DataMember(Name:="Classification", EmitDefaultValue:=False)>
        Protected m_Classification As String = String.Empty
#End Region

#Region " Construction "

        ''' <summary>
        ''' Returns False as soon as one field is non-empty. It tests with IsNullOrEmpty, whereas
        ''' OnSerializingMethod tests IsNullOrWhiteSpace, so CompanyName = " " makes IsEmpty return
        ''' False even though that value is dropped on write and read back as String.Empty.
        ''' </summary>
        Public Function IsEmpty() As Boolean
            If Not String.IsNullOrEmpty(m_RequestorName) Then
                Return False
            End If
            If Not String.IsNullOrEmpty(m_CompanyName) Then
                Return False
            End If
            If Not String.IsNullOrEmpty(m_Classification) Then
                Return False
            End If
            Return True
        End Function

#End Region
#Region " Public Properties "
        Public Property RequestorName() As String
            Get
                Return m_RequestorName
            End Get
            Set(value As String)
                Me.SetFieldValue(m_RequestorName, value, "RequestorName", True)
            End Set
        End Property

        Public Property CompanyName() As String
            Get
                Return m_CompanyName
            End Get
            Set(value As String)
                Me.SetFieldValue(m_CompanyName, value, "CompanyName", True)
            End Set
        End Property

        Public Property Classification() As String
            Get
                Return m_Classification
            End Get
            Set(value As String)
                Me.SetFieldValue(m_Classification, value, "Classification", True)
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Blank strings become Nothing so EmitDefaultValue False leaves them out; String.Empty on
        ''' its own would still be written.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_RequestorName) Then
                m_RequestorName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_CompanyName) Then
                m_CompanyName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Classification) Then
                m_Classification = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Restores String.Empty after writing, so callers see String.Empty again rather than
        ''' Nothing.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_RequestorName Is Nothing Then
                m_RequestorName = String.Empty
            End If

            If m_CompanyName Is Nothing Then
                m_CompanyName = String.Empty
            End If

            If m_Classification Is Nothing Then
                m_Classification = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' The serializer runs no field initializers, so members absent from the input arrive as
        ''' Nothing; each is reset to String.Empty, after which IsEmpty on such an object returns
        ''' True.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_RequestorName Is Nothing Then
                m_RequestorName = String.Empty
            End If

            If m_CompanyName Is Nothing Then
                m_CompanyName = String.Empty
            End If

            If m_Classification Is Nothing Then
                m_Classification = String.Empty
            End If

        End Sub

    End Class
End Namespace
