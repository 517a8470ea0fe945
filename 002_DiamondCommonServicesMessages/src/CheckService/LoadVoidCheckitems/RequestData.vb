' Requests the check items of a single check, selected by CheckId.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks
Namespace CheckService.LoadVoidCheckitems
    <DataContract> Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is not written and deserializes back to 0, so the receiver cannot tell it
        ''' from an unset id.
        ''' </summary>
        <DataMember(Name:="CheckId", EmitDefaultValue:=False)> Private m_CheckId As Integer

        Public Sub New()

            MyBase.New()

        End Sub

        Public Property CheckId() As Integer
            Get
                Return m_CheckId
            End Get
            Set(ByVal Value As Integer)
                m_CheckId = Value
            End Set
        End Property

#Region "      Declarations "


#End Region

#Region "      Methods "

#End Region
    End Class

End Namespace
