' Copies Ezidebit data from the older per-family and per-centre columns into the generic payment
' gateway tables. MigrateCustomers reads the visible Ezidebit families and adds one
' FamilyPaymentGateway row for each family that does not already have one. It saves the whole
' table in one call and reports progress through a callback. MigrateEziDebit moves the centre's
' digital key into PaymentGatewaySettings and switches the centre's gateway type.
' MigrateEziDebitTransactions rewrites transaction columns in place with a fixed sequence of
' updates, and the Async variants only run these work methods on the thread pool.
Imports DordaNia.Services.PaymentGateways
Imports DordaNia.Services.PaymentGateways.Primitives

Public MustInherit Class PaymentGatewayMigration

    Public Shared Sub MigrateCustomers(ByVal onUpdateStatus As Action(Of String))
        ' The mapper is built once and reused for every family to turn the raw Ezidebit status
        ' code into the internal KMStatus value.
        Dim mapper = StatusCodeMapperFactory.CreateMapper("ezidebit")
        onUpdateStatus("Loading families")

        Dim families = gblDBConnector.GetDataTable("Select concat_ws(', ', f.GuardiansSurname, f.GuardiansFirstName) as FamilyName
	                                                           ,f.FamilyGuid
	                                                           ,f.EziReference as GatewayCustomerId
	                                                           ,f.EziYourGeneralReference as GeneralReference
                                                               ,f.EziStatusCode
                                                                ,f.EziStatusDescription
                                                                ,f.EziContractStartDate
                                                        From Families as f
                                                        Where f.Visible = True and f.Ezireference is not null
                                                          And f.EziDebit = true")

        onUpdateStatus("Loading family payment gateway")

        ' Loaded once so the duplicate check and the new rows share one in-memory table. Rows
        ' added during the loop are also seen by later checks, so a family returned twice by the
        ' query is migrated only once.
        Dim paymentGatewayEntries = gblDBConnector.GetDataTable("Select * From FamilyPaymentGateway Where GatewayType = 'ezidebit'")

        For Each row As DataRow In families.Rows
            ' Interpolation turns a DBNull column into an empty string instead of throwing.
            Dim familyId = $"{row("FamilyGuid")}"
            Dim familyName = $"{row("FamilyName")}"

            ' Skipping families that already have an ezidebit row lets the migration run again
            ' without creating a second row per family.
            If paymentGatewayEntries.Select($"FamilyGuid = '{familyId}'").Any() Then
                onUpdateStatus($"Family {familyName} already exists, skipping...")
                Continue For
            End If

            onUpdateStatus($"Migrating record for {familyName}")

            Dim custStatus = $"{row("EziStatusCode")}"

            Dim r = paymentGatewayEntries.NewRow()
            r("FamilyGuid") = familyId
            r("FamilyName") = familyName
            r("GatewayType") = "ezidebit"
            r("CustomerId") = $"{row("GatewayCustomerId")}"
            r("CustomerReference") = $"{row("GeneralReference")}"
            r("CreatedOn") = DateTime.Now
            r("ModifiedOn") = DateTime.Now
            ' Both the raw code and the mapped KMStatus are stored, so the original gateway value
            ' is kept alongside the internal one.
            r("GatewayStatus") = $"{row("EziStatusCode")}"
            r("GatewayStatusReason") = $"{row("EziStatusDescription")}"
            r("KMStatus") = mapper.CustomerStatusFromGateway(custStatus)
            ' Copied as the raw object so a missing start date stays DBNull instead of becoming an
            ' empty string.
            r("ContractStartDate") = row("EziContractStartDate")

            paymentGatewayEntries.Rows.Add(r)
        Next

        ' Nothing is written until every family has been processed; the table, with its added
        ' rows, is handed over once.
        DatabaseUtils.UpdateTableData(paymentGatewayEntries, "FamilyPaymentGateway", Nothing)
    End Sub

    Public Shared Function MigrateCustomersAsync(ByVal onUpdateStatus As Action(Of String)) As Task
        ' The callback runs on a thread-pool thread, so a caller that updates controls from it
        ' must marshal back to the UI thread.
        Return Task.Run(Sub() MigrateCustomers(onUpdateStatus))
    End Function

    Public Shared Function MigrateEziDebit() As Task
        Dim a As Action = Sub()
                              ' A missing or NULL key becomes an empty string here, and in that
                              ' case nothing at all is changed.
                              Dim existingDigitalKey = $"{gblDBConnector.GetSQLValue("Select EziDebitDigitalKey From CentreDetails  LIMIT 1")}"

                              If Not String.IsNullOrEmpty(existingDigitalKey) Then
                                  ' Removing earlier ezidebit settings first means repeated runs
                                  ' leave a single digitalkey row.
                                  gblDBConnector.GetDataTable("Delete From PaymentGatewaySettings Where GatewayType = 'ezidebit'")
                                  ' Single quotes in the key are doubled so it stays inside the
                                  ' SQL string literal.
                                  gblDBConnector.ExecuteNonQuery($"Insert Into PaymentGatewaySettings
                                                                    (GatewayType, SettingKey, SettingValue)
                                                                Values ('ezidebit', 'digitalkey', '{Replace(existingDigitalKey, "'", "''")}')")


                                  gblDBConnector.ExecuteNonQuery("Update CentreDetails Set PaymentGatewayType = 'ezidebit'")
                                  ' Also sets the shared in-memory value so the running session
                                  ' sees the new gateway type without reloading centre details.
                                  clsCentreDetails.PaymentGatewayType = "ezidebit"
                              End If
                          End Sub

        Return Task.Run(a)
    End Function

    Public Shared Sub MigrateEziDebitTransactions()
        Dim sql As String = ""

        sql = "Update EziDebitTransactions Set GatewayType = 'ezidebit'"
        gblDBConnector.ExecuteNonQuery(sql)

        '--EziPaymentMethods migrations
        sql = "Update EziDebitTransactions 
                        Set EziPaymentMethodType = 'bank'
                        Where EziPaymentMethod = 'DR'"

        gblDBConnector.ExecuteNonQuery(sql)

        sql = "Update EziDebitTransactions 
                        Set EziPaymentMethodType = 'credit-card'
                        Where EziPaymentMethod = 'CR'"

        gblDBConnector.ExecuteNonQuery(sql)

        '--Payment Status migration
        sql = "Update EziDebitTransactions 
                        Set KMStatus = 'failed'
                        Where EziPaymentStatus In ('D', 'F')"

        gblDBConnector.ExecuteNonQuery(sql)

        ' Order matters because the failed step runs before the steps that also match legacy
        ' KMStatus values. For example, a row with EziPaymentStatus 'D' and KMStatus 'Completed'
        ' becomes 'failed' above, and this step then no longer matches it, so it stays failed.
        sql = "Update EziDebitTransactions 
                        Set KMStatus = 'paid'
                        Where EziPaymentStatus = 'S' Or KMStatus = 'Completed'"

        gblDBConnector.ExecuteNonQuery(sql)

        sql = "Update EziDebitTransactions 
                        Set KMStatus = 'pending'
                        Where EziPaymentStatus In ('P', 'W') Or KMStatus = 'Uploaded'"

        ' Rows matched by none of these steps keep whatever KMStatus they already had.
        gblDBConnector.ExecuteNonQuery(sql)
    End Sub

    Public Shared Function MigrateEziDebitTransactionsAsync() As Task
        Dim a As Action = Sub()
                              MigrateEziDebitTransactions()
                          End Sub

        ' Any exception from the updates surfaces through the returned Task rather than on the
        ' caller's thread.
        Return Task.Run(a)
    End Function

End Class
