' Reports whether a void-check XML export succeeded, using a single flag on the response base.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks

Namespace CheckService.ExportVoidCheckDataXML

    <DataContract, KnownType(GetType(CheckInfo))> Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is omitted when written, so a message without Success deserializes as False, the
        ''' same as an explicit failure.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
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
#Region "      Declarations "


#End Region

#Region "      Methods "

#End Region

    End Class

End Namespace
