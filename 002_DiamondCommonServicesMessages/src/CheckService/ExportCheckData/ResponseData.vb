' Returns the outcome of a check export: a success flag, a check count and per-check info records.
' Its three serialization hooks run at the usual points but change no state.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks

Namespace CheckService.ExportCheckData

    ''' <summary>
    ''' KnownType lets the serializer handle CheckInfo items inside CheckInfoArray.
    ''' </summary>
    <DataContract, KnownType(GetType(CheckInfo))> Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False and 0 are omitted when written, so a failed export with no checks serializes
        ''' without either field.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        <DataMember(Name:="NumberOfChecks", EmitDefaultValue:=False)> Private m_NumberOfChecks As Integer
        ''' <summary>
        ''' The getter does not create a collection, so after reading a message without this element
        ''' the property returns Nothing.
        ''' </summary>
        <DataMember(Name:="CheckInfoArray", EmitDefaultValue:=False)> Private m_CheckInfoArray As InsCollection(Of CheckInfo)
        Public Sub New()

            MyBase.New()

        End Sub
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property
        Public Property NumberOfChecks() As Integer
            Get
                Return m_NumberOfChecks
            End Get
            Set(ByVal Value As Integer)
                m_NumberOfChecks = Value
            End Set
        End Property
        Public Property CheckInfoArray() As InsCollection(Of CheckInfo)
            Get
                Return m_CheckInfoArray
            End Get
            Set(ByVal Value As InsCollection(Of CheckInfo))
                m_CheckInfoArray = Value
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
