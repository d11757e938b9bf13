' Loads person records into the local database and registers personnel codes with the service.
' sincronizarTerceros replaces the table through PersonsDao inside a single transaction, while
' eliminarTerceros clears it without opening one. IngresoPersonalPorCodigo retries CreateRecord on
' network errors up to _Definitions.WSAttempts times, and createRecord makes a single call.
Imports System.Data.SqlServerCe
Public Class ServiceSincronizacion
    Dim terceroDao As New PersonsDao
    Private RESTClient As New RESTClient

    Sub eliminarTerceros()
        Try
            Using cn As New SqlCeConnection(_Definitions.SqlCEDataSource)
                cn.Open()
                ' No transaction is opened here, so Nothing is passed in its place.
                terceroDao.DeleteAll(cn, Nothing)
            End Using
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'Service.eliminarTerceros'" & vbCrLf & ex.Message)
            Throw ex
        End Try
    End Sub

    Sub sincronizarTerceros(ByVal data() As VmtnPersonsViewSDO)
        Debug.WriteLine("Start sincronizacion")
        Dim t As SqlCeTransaction = Nothing
        Try
            '' all-or-nothing. cualquier falla aborta la transaccion.
            If data IsNot Nothing Then
                Using cn As New SqlCeConnection(_Definitions.SqlCEDataSource)
                    cn.Open()
                    t = cn.BeginTransaction
                    ' The old rows go inside the same transaction, so a failed insert keeps them.
                    terceroDao.DeleteAll(cn, t)
                    For Each dataRow As VmtnPersonsViewSDO In data
                        Debug.WriteLine(dataRow.PER_ID & ", " & dataRow.PER_UID & " -> " & dataRow.PER_NAME)
                        terceroDao.Create(dataRow, cn, t)
                    Next
                    t.Commit()
                End Using
            Else
                ' Shown only for Nothing; an empty array commits and leaves the table empty.
                MsgBox("No hay terceros para sincronizar")
            End If
            Debug.WriteLine("End sincronizacion")
        Catch ex As Exception
            Debug.WriteLine("Excepcion en 'Service.sincronizarTerceros'" & vbCrLf & ex.Message)
            Try
                ' t is still Nothing if the failure happened before BeginTransaction. The empty
                ' handler absorbs any failure of Rollback, so the original exception is the one
                ' rethrown.
                t.Rollback()
            Catch
            End Try
            Throw ex
        End Try
    End Sub

    Function IngresoPersonalPorCodigo(ByVal cedula As String, ByVal idSucursal As Integer) As String
        Dim numIntentos As Integer = 0
        Do
            Try
                numIntentos += 1
                ' idSucursal widens to the Long BranchId, and the user name is taken from
                ' _Definitions.ctx.
                Return Me.RESTClient.CreateRecord(cedula, idSucursal, _Definitions.ctx.TscUser.UsrName)
            Catch ex As Exception
                ' The call is retried only while the message contains WebException and fewer than
                ' WSAttempts attempts have been made. With 3, the first two such failures are
                ' retried and the third is rethrown. Any other error is rethrown at once.
                If numIntentos >= _Definitions.WSAttempts Or ex.Message.IndexOf("WebException") < 0 Then
                    Throw ex
                End If
            End Try
        Loop
    End Function

    Function createRecord(ByVal pCode As String, ByVal BranchId As Long, ByVal pUserName As String) As String
        Try
            Return Me.RESTClient.CreateRecord(pCode, BranchId, pUserName)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
