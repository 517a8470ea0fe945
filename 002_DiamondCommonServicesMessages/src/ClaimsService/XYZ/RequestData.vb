' Carries a single policy id for the XYZ operation. A PolicyId of 0 is not written to the message
' and reads back as 0 on the receiving side.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.XYZ
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer
       
#End Region

#Region " Props "


        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyId = Value
            End Set
        End Property

     

#End Region

    End Class
End Namespace
