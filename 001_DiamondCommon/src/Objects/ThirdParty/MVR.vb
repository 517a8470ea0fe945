' Groups a Header object and a collection of Detail objects under one data contract, and creates
' each on first read so callers get an instance instead of Nothing. IsEmpty looks inside both. The
' Children registry exposes the same two members by name through getter and setter lambdas, so
' code that walks children by name goes through the same lazy getters.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty
    <Serializable>
    <KnownType(GetType(PersonalIdentification))>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Partial Public Class MVR
        Inherits InsObject
#Region "Declarations"
        <DataMember(Name:="Header", EmitDefaultValue:=False)>
        Private m_Header As Header
#End Region
#Region " Constructor "
        Public Sub New()
        End Sub
#End Region
#Region " Public Methods "
        Public Function IsEmpty() As Boolean

            ' Header counts as content only when it exists and reports itself non-empty, so a
            ' Header created merely by reading the property still leaves this empty. Details
            ' counts only when it exists and holds at least one element.
            If Not m_Header Is Nothing AndAlso Not m_Header.IsEmpty() Then
                Return False
            End If
            If Not m_Details Is Nothing AndAlso m_Details.Count > 0 Then
                Return False
            End If

            Return True
        End Function

#End Region
#Region " Public Properties"

        Public Property [Header]() As Header
            Get
                ' Created on first read, with ResetIsChanged called before it is returned. Once
                ' created the field is non-null, so EmitDefaultValue:=False no longer omits it.
                If m_Header Is Nothing Then
                    m_Header = New Header
                    m_Header.ResetIsChanged()
                End If
                Return m_Header
            End Get
            Set(ByVal Value As Header)
                SetFieldValue(m_Header, Value, "Header", False)
            End Set
        End Property


        <System.Runtime.Serialization.DataMember(Name:="Details", EmitDefaultValue:=False)>
        Protected m_Details As InsCollection(Of Detail)
        Public Overloads Property [Details]() As InsCollection(Of Detail)
            Get
                ' Unlike Header, the new collection gets no ResetIsChanged call.
                If m_Details Is Nothing Then
                    m_Details = New InsCollection(Of Detail)
                End If
                Return m_Details
            End Get
            Set(ByVal Value As InsCollection(Of Detail))
                SetFieldValue(m_Details, Value, "Details", False)
            End Set
        End Property
#End Region
#Region " Derived "
#Region " Children "
        <NonSerialized()> Private m_Children As Children(Of MVR)
        Public Overrides ReadOnly Property Children() As Diamond.Common.Objects.Children
            Get
                ' Built once per instance and chained to MyBase.Children. The field is
                ' NonSerialized and carries no DataMember, so after deserialization it is rebuilt
                ' on first access.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of MVR)(MyBase.Children)
                    m_Children.Add("Header", Function(x As MVR) x.Header, Sub(x As MVR, y As Header) x.Header = y)
                    m_Children.Add("Details", Function(x As MVR) x.Details, Sub(x As MVR, y As InsCollection(Of Detail)) x.Details = y)
                End If

                Return m_Children
            End Get
        End Property
#End Region
#End Region
#Region " Serialization Hook Methods "
        ''' <summary>
        ''' Left empty: these members are references with no initializer, so Nothing is already
        ''' their default and EmitDefaultValue:=False drops them without a null/empty swap.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub
        ''' <summary>
        ''' After reading, an absent Header or Details stays Nothing until its getter creates it.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

#End Region
    End Class 'MVR
End Namespace
