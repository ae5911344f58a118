' Adapts the Ezi Debit payment service to the shared IPaymentGatewayService contract by calling
' the blocking functions in modEziPaymentsV3_5 and turning their rows, objects and status strings
' into domain results. Nearly every call is run through Task.Run or Task.FromResult, and every
' outcome is wrapped in a GatewayResult, so callers get an error result with a message instead of
' a null. Payment lookups go through ParsePayment, or inline row parsing, and then the status
' mapper. Lists of payments are also collapsed by MergePayments, so several gateway rows sharing
' one reference come back as a single payment.
Imports DordaNia.Services.PaymentGateways
Imports DordaNia.Services.PaymentGateways.Primitives

Public Class EziDebitPaymentGateway
    Implements IPaymentGatewayService
    ''' <summary>
    ''' CancelPaymentAsync counts this response code as success along with "S", so cancelling a
    ''' payment the gateway no longer has does not report an error.
    ''' </summary>
    Private Const TRANSACTION_NOT_EXIST_ERROR_CODE As String = "930"

#Region "Functionality"

    ' Con respecto al soporte de reembolsos, la API de Ezi Debit está limitada en dos aspectos:
    ' (ref: https://id.ezidebit.com.au/s/article/RefundPayment)
    '   1. Solo soporta la reversión completa de un pago; esto es, no es posible revertir un pago parcialmente.
    '   2. La llamada tiene restricción horaria: los reembolsos solo se pueden hacer entre las 5:00 y las 21:00 hs.
    ' Como KM al notificar el pago del alumno al gateway sólo transfiere una parte de la suma de todas las items
    ' del pago (la parte "arriba de 50"), el reembolso no sería exitoso al intentarlo a través de la API.
    Public ReadOnly Property Features As PaymentConstants.FeatureFlags() Implements IPaymentGatewayService.Features
        Get
            ' Solo se soporta el FeatureFlags.GetPayment por el motivo expresado en el comentario más arriba.
            Return {PaymentConstants.FeatureFlags.CreditCardPayments, PaymentConstants.FeatureFlags.GetPayment}
        End Get
    End Property

    ''' <summary>
    ''' The returned key is also what StatusCodeMapper hands to the factory, so changing it changes
    ''' which mapper is chosen.
    ''' </summary>
    Public ReadOnly Property GatewayCode As String Implements IPaymentGatewayService.GatewayCode
        Get
            Return "ezidebit"
        End Get
    End Property

    Public ReadOnly Property StatusCodeMapper As IStatusCodeMapper Implements IPaymentGatewayService.StatusCodeMapper
        Get
            ' Each read of this property calls the factory again. ParsePayment and GetPaymentAsync
            ' read it once per payment.
            Return StatusCodeMapperFactory.CreateMapper(Me.GatewayCode)
        End Get
    End Property

    Public ReadOnly Property ReferenceCodeMaxLength As Integer Implements IPaymentGatewayService.ReferenceCodeMaxLength
        Get
            ' This is a fixed limit that callers read. The class itself does not enforce it on
            ' ReferenceCode.
            Return 50
        End Get
    End Property

    ''' <summary>
    ''' The Ezi Debit lookup is called with the id set and the reference left as Nothing. A null row
    ''' becomes a "Customer not found." error, and any exception becomes an error carrying its
    ''' message.
    ''' </summary>
    Public Async Function GetCustomerByIdAsync(customerGatewayId As String) As Task(Of GatewayResult(Of CustomerGateway)) Implements IPaymentGatewayService.GetCustomerByIdAsync
        Try
            ' Es necesario wrappear la llamada a Ezidebit API para utilizar un Task
            ' básicamente porque no existe una versión de dicha función que no bloquee (me contacté con ellos)
            Dim row As DataRow = Await Task.Run(Function() modEziPaymentsV3_5.EziGetCustomerDetailsV3_5(customerGatewayId, Nothing))

            If row IsNot Nothing Then
                Return GatewayResult.Success(ParseRowToCustomer(row))
            End If

            Return GatewayResult.Error(Of CustomerGateway)("Customer not found.", Nothing)
        Catch ex As Exception
            Return GatewayResult.Error(Of CustomerGateway)(ex.Message, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' This mirrors GetCustomerByIdAsync, but passes Nothing as the id and sets only the reference,
    ''' so the lookup is made by the caller's reference.
    ''' </summary>
    Public Async Function GetCustomerByReferenceAsync(reference As String) As Task(Of GatewayResult(Of CustomerGateway)) Implements IPaymentGatewayService.GetCustomerByReferenceAsync
        Try
            Dim row As DataRow = Await Task.Run(Function() modEziPaymentsV3_5.EziGetCustomerDetailsV3_5(Nothing, reference))

            If row IsNot Nothing Then
                Return GatewayResult.Success(ParseRowToCustomer(row))
            End If

            Return GatewayResult.Error(Of CustomerGateway)("Customer not found.", Nothing)
        Catch ex As Exception
            Return GatewayResult.Error(Of CustomerGateway)(ex.Message, Nothing)
        End Try
    End Function

    Public Async Function GetPaymentsAsync(filter As ListPaymentsFilter) As Task(Of GatewayResult(Of IEnumerable(Of Payment))) Implements IPaymentGatewayService.GetPaymentsAsync
        Try
        ' StartDate and EndDate are read with .Value. A filter missing either one throws here, and
        ' the Catch below returns that as an error result.
        Dim startDate = filter.StartDate
        Dim endDate = filter.EndDate
        Dim payments = Await Task.Run(Function() modEziPaymentsV3_5.GetScheduledPayments(startDate.Value, endDate.Value))
        ' Select is lazy, so no rows are parsed until ToList runs below.
        Dim paymentsAsDomain As IEnumerable(Of Payment) = payments.Select(AddressOf ParsePayment)

        paymentsAsDomain = MergePayments(paymentsAsDomain)

        ' ToList forces both the lazy Select and the MergePayments iterator to run inside this
        ' Try. Parsing or merging errors are therefore caught here, rather than surfacing later
        ' while the caller enumerates the results.
        Return GatewayResult.Success(paymentsAsDomain.ToList().AsEnumerable())
        Catch ex As Exception
            Return GatewayResult.Error(Of IEnumerable(Of Payment))(ex.Message, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' All the work runs inside Task.Run, and any exception is turned into an error result within
    ''' that task. Only the first row of the returned table is used.
    ''' </summary>
    Public Function GetPaymentAsync(filter As GetPaymentFilter) As Task(Of GatewayResult(Of Payment)) Implements IPaymentGatewayService.GetPaymentAsync
        Return Task.Run(Function()
                            Try

                                Dim tabla As DataTable = modEziPaymentsV3_5.EziGetPaymentDetailsV3_5(filter.PaymentReference)
                                If tabla Is Nothing OrElse tabla.Rows.Count = 0 Then
                                    Return GatewayResult.Error(Of Payment)("payment not found.", Nothing)
                                End If
                                Dim fila As DataRow = tabla.Rows(0)

                                'Ahora parseo la fila recibida al tipo del dominio Payment
                                Dim newPayment = New Payment

                                ' Formatting a field with "{0}" turns a DBNull into an empty
                                ' string, so missing columns produce empty text rather than an
                                ' exception.
                                newPayment.Id = String.Format("{0}", fila("PaymentID"))
                                newPayment.InvoiceId = String.Format("{0}", fila("InvoiceId"))
                                newPayment.Date = DateTimeUtils.ParseDateOrDefault(fila("DebitDate"), Nothing)
                                newPayment.DocumentNumber = String.Format("{0}", fila("BankReceiptID"))

                                newPayment.SettlementDate = DateTimeUtils.ParseDateOrDefault(fila("SettlementDate"), Nothing)
                                newPayment.GatewayStatus = String.Format("{0}", fila("PaymentStatus"))
                                newPayment.Status = Me.StatusCodeMapper.PaymentStatusFromGateway(newPayment.GatewayStatus)
                                newPayment.ReferenceCode = String.Format("{0}", fila("PaymentReference"))

                                Dim amount As Double
                                ' If the amount text does not parse, TryParse leaves amount at 0,
                                ' and the payment is returned with a zero-amount item instead of
                                ' failing.
                                Double.TryParse(String.Format("{0}", fila("PaymentAmount")), amount)

                                Dim items As New List(Of PaymentItem)
                                ' The gateway gives one total, so the payment gets a single item
                                ' described by its reference code.
                                items.Add(New PaymentItem With {.Amount = CDec(amount), .Description = newPayment.ReferenceCode})

                                newPayment.Items = items

                                Return GatewayResult.Success(newPayment)
                            Catch ex As Exception
                                Return GatewayResult.Error(Of Payment)(ex.Message, Nothing)
                            End Try
                        End Function)
    End Function

#End Region

#Region "CustomerGateway"

    ''' <summary>
    ''' The bank details are sent synchronously. CreatePaymentMethodAsync is what moves this call
    ''' onto a worker thread.
    ''' </summary>
    Private Function UploadBankDetails(ByVal method As BankPaymentMethod) As GatewayResult(Of CreatePaymentMethodResult)
        Try
            modEziPaymentsV3_5.EziEditCustomerBankAccount(
                    method.GatewayCustomerId,
                    method.AccountName,
                    method.BankNumber,
                    method.AccountNumber)
            Return GatewayResult.Success(New CreatePaymentMethodResult With {.GatewayCustomerId = method.GatewayCustomerId, .PaymentType = "bank"})
        Catch ex As Exception
            Return GatewayResult.Error(Of CreatePaymentMethodResult)(ex.Message, Nothing)
        End Try
    End Function

    Private Function UploadCreditCardDetails(ByVal method As CreditCardPaymentMethod) As GatewayResult(Of CreatePaymentMethodResult)
        Try

            ' The expiry date is split using format strings and converted to integers, so a month
            ' formatted as "03" is passed as 3. The second argument is always an empty string.
            modEziPaymentsV3_5.EziEditCustomerCreditCardV3_5(
                method.GatewayCustomerId,
                "",
                method.AccountName,
                method.AccountNumber,
                CInt(method.ExpiryDate.ToString("yyyy")),
                CInt(method.ExpiryDate.ToString("MM")))
            Return GatewayResult.Success(New CreatePaymentMethodResult With {.GatewayCustomerId = method.GatewayCustomerId, .PaymentType = "credit-card"})
        Catch ex As Exception
            Return GatewayResult.Error(Of CreatePaymentMethodResult)(ex.Message, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Any method not flagged as a credit card is cast to BankPaymentMethod. Another subtype would
    ''' throw from DirectCast right away, before any task is created.
    ''' </summary>
    Public Function CreatePaymentMethodAsync(paymentMethod As PaymentMethod) As Task(Of GatewayResult(Of CreatePaymentMethodResult)) Implements IPaymentGatewayService.CreatePaymentMethodAsync
        If paymentMethod.IsCreditCard Then
            Dim creditCardMethod = DirectCast(paymentMethod, CreditCardPaymentMethod)
            Return Task.Run(Function() UploadCreditCardDetails(creditCardMethod))
        Else
            Dim bankMethod = DirectCast(paymentMethod, BankPaymentMethod)
            Return Task.Run(Function() UploadBankDetails(bankMethod))
        End If
    End Function

#End Region

#Region "Customer"

    Public Function UpdateOrCreateCustomerAsync(entity As CustomerGateway) As Task(Of GatewayResult(Of CustomerGateway)) Implements IPaymentGatewayService.UpdateOrCreateCustomerAsync
        ' A null address is replaced by the empty address, so the field reads in the upload call
        ' below cannot fail on Nothing.
        Dim address = If(entity.Address, CustomerGatewayAddress.Empty)
        ' This flag is True only when the entity has no gateway id yet, meaning the upload is
        ' treated as a create rather than an update.
        Dim uploadWillFailIfExists = String.IsNullOrEmpty(entity.GatewayCustomerId)
        Dim gatewayCustomerId = entity.GatewayCustomerId
        ' There is no Task.Run here, so the upload blocks the caller's thread. The completed task
        ' is returned afterwards.
        Try
            If modEziPaymentsV3_5.EziUploadCustomerV3_5(
                uploadWillFailIfExists,
                gatewayCustomerId,
                entity.CustomerId,
                entity.GeneralReference,
                entity.LastName, entity.FirstName,
                address.StreetLine1, address.StreetLine2, address.Suburb, address.State, address.PostCode,
                entity.Email, entity.MobileNumber,
                If(entity.ContractStartDate, Date.Today),
                False, False, False,
                clsCentreDetails.KMLoginFullName) Then

                ' The local gatewayCustomerId is copied back onto the entity only after a
                ' successful upload. A failed upload leaves the entity's id as it was.
                entity.GatewayCustomerId = gatewayCustomerId
                Return Task.FromResult(GatewayResult.Success(entity))
            Else
                Return Task.FromResult(GatewayResult.Error(Of CustomerGateway)(
                                       "The operation was not successful, please try again.", Nothing))
            End If
        Catch ex As Exception
            Return Task.FromResult(GatewayResult.Error(Of CustomerGateway)(ex.Message, Nothing))
        End Try

    End Function

#End Region

#Region "Payment utils"
    ''' <summary>
    ''' Every entity passes validation for this gateway.
    ''' </summary>
    Public Function GetValidator() As IEntityValidator Implements IPaymentGatewayService.GetValidator
        Return AlwaysValidEntityValidator.Instance
    End Function

    ''' <summary>
    ''' String interpolation turns DBNull columns into empty strings. The contract start date is
    ''' parsed from that text, with Nothing as the fallback.
    ''' </summary>
    Private Function ParseRowToCustomer(row As DataRow) As CustomerGateway
        Return New CustomerGateway With {
            .Address = New CustomerGatewayAddress With {
                .StreetLine1 = $"{row("AddressLine1")}",
                .StreetLine2 = $"{row("AddressLine2")}",
                .State = $"{row("AddressState")}",
                .PostCode = $"{row("AddressPostCode")}",
                .Suburb = $"{row("AddressSuburb")}"
            },
            .ContractStartDate = DateTimeUtils.ParseDateOrDefault($"{row("ContractStartDate")}", Nothing),
            .CustomerId = $"{row("YourSystemReference")}",
            .GeneralReference = $"{row("YourGeneralReference")}",
            .Email = $"{row("Email")}",
            .FirstName = $"{row("CustomerFirstName")}",
            .GatewayCustomerId = $"{row("EzidebitCustomerID")}",
            .MobileNumber = $"{row("MobilePhone")}",
            .Status = $"{row("StatusCode")}",
            .StatusReason = $"{row("StatusDescription")}"
        }
    End Function

#End Region

#Region "Payments"

    ''' <summary>
    ''' This maps one scheduled-payment object to the domain type. A BankReturnCode of "0" becomes a
    ''' Nothing failure code, and any other code is kept as the failure reason code.
    ''' </summary>
    Public Function ParsePayment(p As EziPaymentsV3_5DemoNonPCI.Payment) As Payment
        Dim paymentAsDomain = New Payment()
        paymentAsDomain.Id = p.PaymentID
        paymentAsDomain.InvoiceId = p.InvoiceID
        paymentAsDomain.Date = p.DebitDate
        paymentAsDomain.DocumentNumber = p.BankReceiptID
        paymentAsDomain.FailedPaymentCode = If(p.BankReturnCode = "0", Nothing, p.BankReturnCode)
        paymentAsDomain.FailedPaymentReason = p.BankFailedReason
        paymentAsDomain.SettlementDate = p.SettlementDate
        paymentAsDomain.Status = StatusCodeMapper.PaymentStatusFromGateway(p.PaymentStatus)
        paymentAsDomain.GatewayStatus = p.PaymentStatus
        paymentAsDomain.ReferenceCode = p.PaymentReference

        Dim items As New List(Of PaymentItem)
        ' ScheduledAmount becomes the single item amount, described by the payment reference,
        ' which matches the shape GetPaymentAsync builds.
        items.Add(New PaymentItem With {.Amount = CDec(p.ScheduledAmount), .Description = p.PaymentReference})
        paymentAsDomain.Items = items

        Return paymentAsDomain
    End Function

    Public Async Function RequestPaymentAsync(request As PaymentRequest) As Task(Of GatewayResult(Of RequestPaymentResult)) Implements IPaymentGatewayService.RequestPaymentAsync
        ' The amount is sent to the gateway in cents. For example, 12.34 becomes 1234 after CLng,
        ' and CLng rounds a floating result such as 1233.9999 to the nearest whole number.
        Dim centsTotalAmount As Double = request.TotalAmount * 100

        If String.IsNullOrEmpty(request.ReferenceCode) Then
            Return GatewayResult.Error(Of RequestPaymentResult)("A reference code must be provided.", Nothing)
        End If

        Dim completeYourSystemReference As String = $"{clsCentreDetails.KMLoginFirstName} {clsCentreDetails.KMLoginLastName}"
        ' Mid keeps at most the first 50 characters of the combined first and last name.
        Dim YourSystemReference As String = Mid(completeYourSystemReference, 1, 50)

        ' The debit is scheduled for today's date, and the payment is identified by the caller's
        ' reference code.
        Dim resultado As String = Await Task.Run(Function() modEziPaymentsV3_5.EziAddPaymentV3_5(request.GatewayCustomerId, Date.Today, CLng(centsTotalAmount), request.ReferenceCode, YourSystemReference))

        ' Only the exact response "Uploaded" counts as success. Any other response text is
        ' returned as the error message.
        If resultado = "Uploaded" Then
            Return GatewayResult.Success(New RequestPaymentResult With {.GatewayCustomerId = request.GatewayCustomerId, .TotalAmount = request.TotalAmount, .ReferenceCode = request.ReferenceCode})
        Else
            Return GatewayResult.Error(Of RequestPaymentResult)(resultado, Nothing)
        End If
    End Function

    Public Async Function RequestRefundAsync(request As RefundRequest) As Task(Of GatewayResult) Implements IPaymentGatewayService.RequestRefundAsync
        ' The amount is converted to cents the same way as in RequestPaymentAsync, except that
        ' CInt is used here. Exceptions from the gateway call are not caught in this method, so
        ' they surface through the returned task.
        Dim centsTotalAmount As Double = request.TotalAmount * 100
        Dim transactionDateFormatted As String = request.PaymentDate.ToString("yyyy-MM-dd")
        Dim result As EziPaymentsV3_5DemoNonPCI.EziResponseOfRefundPaymentTHgMB7oL = Await Task.Run(Function() modEziPaymentsV3_5.RefundPayment(request.PaymentId, CInt(centsTotalAmount)))

        If (Not String.IsNullOrEmpty(result.ErrorMessage)) Then
            Return GatewayResult.Error(result.ErrorMessage, Nothing)
        End If

        Return GatewayResult.Success()
    End Function

    Public Async Function CancelPaymentAsync(request As CancelPaymentRequest) As Task(Of GatewayResult) Implements IPaymentGatewayService.CancelPaymentAsync
        ' A null PaymentDate becomes Nothing through ?., so the date argument is simply left out
        ' of the delete call. The amount is sent in cents.
        Dim centsTotalAmount As Double = request.PaymentAmount * 100
        Dim result As String = Await Task.Run(Function() modEziPaymentsV3_5.EziDeletePayment(Nothing, request.PaymentReference, request.GatewayCustomerId, request.PaymentDate?.ToString("yyyy-MM-dd"), CLng(centsTotalAmount)))

        If ((result = "S") OrElse (result = TRANSACTION_NOT_EXIST_ERROR_CODE)) Then
            Return GatewayResult.Success()
        End If

        Return GatewayResult.Error(result, Nothing)
    End Function

    ''' <summary>
    ''' Payments are grouped by ReferenceCode, and exactly one payment is yielded per reference, in
    ''' the order each reference first appears. The Payment objects themselves are changed in place.
    ''' </summary>
    Private Iterator Function MergePayments(payments As IEnumerable(Of Payment)) As IEnumerable(Of Payment)

        Dim groups = payments.GroupBy(Function(p) p.ReferenceCode)
        For Each group In groups
            ' Unica transacción para la referencia?
            If group.Count = 1 Then
                Yield group.First()
            Else
                ' Within a group, the first entry whose FailedPaymentReason is "Refund" is taken
                ' as the refund, and the first entry with any other reason is taken as the
                ' original charge.
                Dim initial = group.FirstOrDefault(Function(p) p.FailedPaymentReason = "Refund")
                Dim final = group.FirstOrDefault(Function(p) p.FailedPaymentReason <> "Refund")

                ' For example, a reference with a "Refund" row in status "S" plus one ordinary row
                ' yields only the ordinary row, with its Status set to "refunded". A refund that
                ' is not in status "S" leaves the ordinary row's status unchanged.
                If initial IsNot Nothing AndAlso initial.GatewayStatus = "S" AndAlso final IsNot Nothing Then
                    final.Status = "refunded"
                End If

                ' If every row in the group is a refund, there is no other entry to choose, so the
                ' first row of the group is yielded unchanged.
                Yield If(final, group.First)
            End If
        Next
    End Function

#End Region

End Class
