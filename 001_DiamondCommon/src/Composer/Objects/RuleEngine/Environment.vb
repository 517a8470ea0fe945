' Holds a customer id, an environment id and a name as a data-contract object, and keeps the name
' non-null outside serialization. Before writing, a blank name is set to Nothing, so the
' EmitDefaultValue:=False member is left out of the output. After writing and after reading, a
' Nothing name is put back as String.Empty.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace Composer.Objects.RuleEngine
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    Public Class Environment
        Inherits InsObject

#Region " Class Member Declarations "
        ''' <summary>
        ''' With EmitDefaultValue:=False, a CustomerId of 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(Name:="customer_id", EmitDefaultValue:=False)>
        Protected m_CustomerId As Short
        <DataMember(Name:="environment_id", EmitDefaultValue:=False)>
        Protected m_EnvironmentId As Integer
        <DataMember(Name:="name", EmitDefaultValue:=False)>
        Protected m_Name As String
#End Region

#Region " TypeName property overrides for Serialization/Deserialization. "
        ''' <summary>
        ''' A whitespace-only name such as "  " becomes Nothing here and is restored as String.Empty
        ''' afterwards, so one serialization pass leaves it empty rather than keeping its spaces.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Name) Then m_Name = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Name Is Nothing Then m_Name = String.Empty
        End Sub

        ''' <summary>
        ''' A payload with no name element leaves m_Name as Nothing because the serializer does not
        ''' run the constructor; this step makes the getter return String.Empty instead.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_Name Is Nothing Then m_Name = String.Empty
        End Sub
#End Region

#Region "Public Instance Constructors"
        Public Sub New()
            MyBase.New()
        End Sub
#End Region


#Region "Public Instance Properties"
        Public Property CustomerId As Short
            Get
                Return m_CustomerId
            End Get
            Set(ByVal value As Short)
                m_CustomerId = value
            End Set
        End Property

        Public Property EnvironmentId As Integer
            Get
                Return m_EnvironmentId
            End Get
            Set(ByVal value As Integer)
                m_EnvironmentId = value
            End Set
        End Property

        Public Property Name As String
            Get
                Return m_Name
            End Get
            Set(ByVal value As String)
                m_Name = value
            End Set
        End Property
#End Region
    End Class
End Namespace
