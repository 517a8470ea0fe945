' Sends a collection of municipal check activity records to be saved. The getter creates the
' collection on demand so callers can add items directly, and the serialization hooks leave it
' unchanged.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks
Namespace CheckService.SaveMunicipalCheckActivity

    <DataContract, KnownType(GetType(MunicipalCheckActivity))> Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' Omitted only when Nothing; an empty collection created by reading the property is still
        ''' written.
        ''' </summary>
        <DataMember(Name:="MunicipalCheckActivity", EmitDefaultValue:=False)> Private m_MunicipalCheckActivity As InsCollection(Of MunicipalCheckActivity)
        Public Sub New()

            MyBase.New()

        End Sub
        Public Property MunicipalCheckActivity() As InsCollection(Of MunicipalCheckActivity)
            Get
                ' Callers can call MunicipalCheckActivity.Add(item) on a new request without
                ' creating the collection first.
                If m_MunicipalCheckActivity Is Nothing Then m_MunicipalCheckActivity = New InsCollection(Of MunicipalCheckActivity)
                Return m_MunicipalCheckActivity
            End Get
            Set(ByVal Value As InsCollection(Of MunicipalCheckActivity))
                m_MunicipalCheckActivity = Value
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
