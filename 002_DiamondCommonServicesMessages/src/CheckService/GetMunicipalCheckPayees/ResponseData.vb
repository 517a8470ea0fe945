' Returns the municipal check payees as a collection whose getter never yields Nothing. The three
' serialization hooks run without changing any field.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks

Namespace CheckService.GetMunicipalCheckPayees

    ''' <summary>
    ''' MunicipalCheckPayee is registered so collection items of that type deserialize.
    ''' </summary>
    <DataContract, KnownType(GetType(MunicipalCheckPayee))> Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="MunicipalCheckPayees", EmitDefaultValue:=False)> Private m_MunicipalCheckPayees As InsCollection(Of MunicipalCheckPayee)
        Public Sub New()

            MyBase.New()

        End Sub
        Public Property MunicipalCheckPayees() As InsCollection(Of MunicipalCheckPayee)
            Get
                ' Setting Nothing is allowed, but the next read replaces it with an empty
                ' collection, and that empty collection is then serialized rather than omitted.
                If m_MunicipalCheckPayees Is Nothing Then m_MunicipalCheckPayees = New InsCollection(Of MunicipalCheckPayee)
                Return m_MunicipalCheckPayees
            End Get
            Set(ByVal Value As InsCollection(Of MunicipalCheckPayee))
                m_MunicipalCheckPayees = Value
            End Set
        End Property
#Region "      Declarations "


#End Region

#Region "      Methods "

        <OnSerializing> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
#End Region

    End Class

End Namespace
