' Requests the name and address of a municipal check payee, given a name id and an address id.
Imports System.Runtime.Serialization
Namespace CheckService.GetMunicipalCheckPayeeNameAddress

    <DataContract> Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' An id of 0 is left out of the message and reads back as 0, the same as an id that was
        ''' never set; this holds for both ids.
        ''' </summary>
        <DataMember(Name:="NameId", EmitDefaultValue:=False)> Private m_NameId As Integer
        <DataMember(Name:="AddressId", EmitDefaultValue:=False)> Private m_AddressId As Integer


        Public Sub New()

            MyBase.New()

        End Sub

        Public Property NameId() As Integer
            Get
                Return m_NameId
            End Get
            Set(ByVal Value As Integer)
                m_NameId = Value
            End Set
        End Property

        Public Property AddressId() As Integer
            Get
                Return m_AddressId
            End Get
            Set(ByVal Value As Integer)
                m_AddressId = Value
            End Set
        End Property

#Region "      Declarations "


#End Region

#Region "      Methods "

#End Region
    End Class

End Namespace
