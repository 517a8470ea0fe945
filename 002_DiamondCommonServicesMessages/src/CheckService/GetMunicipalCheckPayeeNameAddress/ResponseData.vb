' Returns the payee's address and name, as looked up for the matching request.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Namespace CheckService.GetMunicipalCheckPayeeNameAddress

    <DataContract> Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' Both fields are omitted when Nothing, and neither getter creates a default, so callers
        ''' get Nothing for any part the message did not carry.
        ''' </summary>
        <DataMember(Name:="Address", EmitDefaultValue:=False)> Private m_Address As Address
        <DataMember(Name:="Name", EmitDefaultValue:=False)> Private m_Name As Name

        Public Sub New()

            MyBase.New()

        End Sub

        Public Property Address() As Address
            Get
                Return m_Address
            End Get
            Set(ByVal Value As Address)
                m_Address = Value
            End Set
        End Property

        Public Property Name() As Name
            Get
                Return m_Name
            End Get
            Set(ByVal Value As Name)
                m_Name = Value
            End Set
        End Property

#Region "      Declarations "


#End Region

#Region "      Methods "

#End Region
    End Class

End Namespace
