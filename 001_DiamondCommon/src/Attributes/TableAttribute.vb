' Extends the data table attribute with composer and deployment table names. The constructor first
' passes the connection, name, identity column and key to the base. It then stores the raw
' composer and deployment names and runs ParseTableName on each of the three names.
Imports Diamond.Common.Diagnostics

Namespace Attributes
	<Serializable, AttributeUsage(AttributeTargets.Class, AllowMultiple:=False, Inherited:=True)>
	Public Class TableAttribute
		Inherits DataTableAttribute

		Public Property ComposerTableName As String
		Public Property DeploymentName As String
		Public ReadOnly Property TableSchemaName As String
		Public ReadOnly Property ComposerTableSchemaName As String
		Public ReadOnly Property DeploymentTableSchemaName As String

		Public Sub New(connectionName As String, name As String, identityColumn As String, composerTableName As String, deploymentName As String, ParamArray primaryKey As String())
			MyBase.New(connectionName, name, identityColumn, primaryKey)
			Me.ComposerTableName = composerTableName
			Me.DeploymentName = deploymentName

			ParseTableName(name, Me.TableName, Me.TableSchemaName)
			ParseTableName(composerTableName, Me.ComposerTableName, Me.ComposerTableSchemaName)
			ParseTableName(deploymentName, Me.DeploymentName, Me.DeploymentTableSchemaName)
		End Sub

		Private Sub ParseTableName(value As String, ByRef table As String, ByRef schema As String)
			table = table
			schema = String.Empty

			' Only a name with exactly one dot is split: "dbo.Policy" gives schema "dbo" and table
			' "Policy", while "a.b.c" splits into three parts and leaves the schema empty.
			If (Not String.IsNullOrWhiteSpace(value) AndAlso value.Contains(".")) Then
				Try
					Dim values = value.Split("."c)
					If (values.Length = 2) Then
						schema = values(0)
						table = values(1)
					End If
				Catch ex As Exception

					DebugUtils.TraceException(ex, $"Value: {value}", True)
				End Try
			End If

		End Sub

	End Class
End Namespace
