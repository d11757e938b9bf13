' Reads and writes the TERCEROS table of a SQL Server Compact database as TerceroBE records. Every
' method takes a connection from the caller and builds one SqlCeCommand; the methods that accept a
' transaction attach it when one is given, and GetList takes none, so opening, committing and
' closing stay with the caller. Each method writes the exception message to Debug output and
' rethrows it. Create takes its row from a VmtnPersonsViewSDO, and DeleteAll empties the whole
' table.
Imports System.Data.SqlServerCe

Public Class PersonsDao

	''' <summary>
	''' Obtiene todos los registros almacenados en la BD
	''' </summary>
	Public Function GetList(ByRef connection As SqlCeConnection) As List(Of TerceroBE)

		Try
			' With no ORDER BY, rows come back in no fixed order.
			Dim sql As String = "SELECT * FROM TERCEROS"
			Dim command As SqlCeCommand = New SqlCeCommand(sql, connection)
			Dim list As List(Of TerceroBE) = New List(Of TerceroBE)
			Using reader As SqlCeDataReader = command.ExecuteReader()

				While reader.Read()

					' CStr throws on DBNull, so one row with a null IDENTIFICACION, NOMBRE or TIPO
					' aborts the whole list; the reader is closed either way.
					list.Add(New TerceroBE(CInt(reader("ID_TERCERO")), CStr(reader("IDENTIFICACION")), CStr(reader("NOMBRE")), CStr(reader("TIPO"))))

				End While

			End Using

			Return list

		Catch e As Exception
			Debug.WriteLine("Excepcion en 'TerceroDao.GetList'" & vbLf & e.Message)
			Throw e
		End Try

	End Function


	''' <summary>
	''' Obtiene todos los datos de un registro, por la identificacion
	''' </summary>
	Public Function GetByIdentificacion(ByVal identificacion As String, ByRef connection As SqlCeConnection, Optional ByRef transaction As SqlCeTransaction = Nothing) As TerceroBE

		Try
			Dim sql As String = "SELECT * FROM TERCEROS WHERE IDENTIFICACION = @IDENTIFICACION"
			Dim command As SqlCeCommand = New SqlCeCommand(sql, connection)

			If Not transaction Is Nothing Then
				command.Transaction = transaction
			End If

			command.Parameters.Add(New SqlCeParameter("@IDENTIFICACION", SqlDbType.NVarChar))
			' A Nothing identificacion is sent as an empty string, so it matches rows whose
			' IDENTIFICACION is empty rather than matching no rows.
			command.Parameters("@IDENTIFICACION").Value = If(identificacion, String.Empty)

			Using reader As SqlCeDataReader = command.ExecuteReader()

				' Only the first matching row is read and any duplicates are ignored; no match
				' returns Nothing.
				If reader.Read Then

					Dim tercero As TerceroBE = New TerceroBE(CInt(reader("ID_TERCERO")), CStr(reader("IDENTIFICACION")), CStr(reader("NOMBRE")), CStr(reader("TIPO")))

					reader.Close()

					Return tercero
				Else
					reader.Close()
					Return Nothing
				End If
			End Using


		Catch e As Exception
			Debug.WriteLine("Excepcion en 'TerceroDao.GetByIdentificacion'" & vbLf & e.Message)
			Throw e
		End Try

	End Function


	''' <summary>
	''' Crea un registro, recibe un obj de tipo VmtnPersonsViewSDO
	''' </summary>
	Public Sub Create(ByVal o As VmtnPersonsViewSDO, ByRef connection As SqlCeConnection, Optional ByRef transaction As SqlCeTransaction = Nothing)

		Try
			' ID_TERCERO comes from the source object's PER_ID, not from the database.
			Dim sql As String = String.Format("INSERT INTO TERCEROS (ID_TERCERO, IDENTIFICACION, NOMBRE, TIPO) VALUES (@ID_TERCERO, @IDENTIFICACION, @NOMBRE, @TIPO)")
			Dim command As SqlCeCommand = New SqlCeCommand(sql, connection)

			If Not transaction Is Nothing Then
				command.Transaction = transaction
			End If

			command.Parameters.Add(New SqlCeParameter("@ID_TERCERO", SqlDbType.Int))
			command.Parameters("@ID_TERCERO").Value = o.PER_ID
			command.Parameters.Add(New SqlCeParameter("@IDENTIFICACION", SqlDbType.NVarChar))
			command.Parameters("@IDENTIFICACION").Value = o.PER_UID
			command.Parameters.Add(New SqlCeParameter("@NOMBRE", SqlDbType.NVarChar))
			command.Parameters("@NOMBRE").Value = o.PER_NAME
			command.Parameters.Add(New SqlCeParameter("@TIPO", SqlDbType.NVarChar))
			' TIPO is always stored as an empty string, whatever the source object holds.
			command.Parameters("@TIPO").Value = ""

			command.ExecuteNonQuery()

		Catch e As Exception
			Debug.WriteLine("Excepcion en 'TerceroDao.Create'" & vbLf & e.Message)
			Throw e
		End Try

	End Sub

	''' <summary>
	''' Elimina todos los registros de la BD
	''' </summary>
	Public Sub DeleteAll(ByRef connection As SqlCeConnection, Optional ByRef transaction As SqlCeTransaction = Nothing)

		Try
			' With no WHERE clause every row is removed; when a transaction is given, rolling it
			' back restores them.
			Dim sql As String = String.Format("DELETE FROM TERCEROS")
			Dim command As SqlCeCommand = New SqlCeCommand(sql, connection)

			If Not transaction Is Nothing Then
				command.Transaction = transaction
			End If

			command.ExecuteNonQuery()

		Catch e As Exception
			Debug.WriteLine("Excepcion en 'TerceroDao.DeleteAll'" & vbLf & e.Message)
			Throw e
		End Try

	End Sub
End Class
