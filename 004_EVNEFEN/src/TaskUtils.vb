' Runs work in the background, either fire-and-forget or in timed batches of tasks that have not
' been started yet. The RunInConcurrence overloads chain down to the four-argument one, defaulting
' to no cancellation and a 1000 ms pause. That loop starts one slice of tasks, waits the delay,
' then moves on to the next slice, and awaits every task together once no slice remains.
Imports System.Threading

Public Class TaskUtils
    Private Sub New()

    End Sub

    Public Shared Sub RunAndForget(taskToRun As Action, Optional onError As Action(Of Exception) = Nothing)
        Try
            ' Only exceptions thrown by Task.Run itself reach onError; exceptions raised inside
            ' the action stay on the returned task.
            Task.Run(taskToRun)
        Catch ex As Exception
            onError?.Invoke(ex)
        End Try
    End Sub

    Public Shared Async Function RunInConcurrence(tasks As IEnumerable(Of Task), ByVal concurrenceTasksNumber As Integer) As Task
        Await RunInConcurrence(tasks, concurrenceTasksNumber, CancellationToken.None)
    End Function

    Public Shared Async Function RunInConcurrence(tasks As IEnumerable(Of Task), ByVal concurrenceTasksNumber As Integer, token As CancellationToken) As Task
        Await RunInConcurrence(tasks, concurrenceTasksNumber, token, 1000)
    End Function

    Public Shared Async Function RunInConcurrence(tasks As IEnumerable(Of Task), ByVal concurrenceTasksNumber As Integer, token As CancellationToken, delayBetweenTasks As Integer) As Task
        Dim batchNumber As Integer = 0

        Dim allTasks As List(Of Task) = tasks.ToList()

        Do
            ' With 5 tasks and a batch size of 2, batch 0 starts tasks 0 and 1, batch 1 starts 2
            ' and 3, batch 2 starts 4, and batch 3 is empty.
            Dim currentTaskToRun = allTasks.Skip(batchNumber * concurrenceTasksNumber).Take(concurrenceTasksNumber)

            If currentTaskToRun.Count = 0 Then
                Await Task.WhenAll(allTasks)
                Exit Do
            End If

            For Each runningTask As Task In currentTaskToRun
                ' Start needs tasks that were created but not yet started; a running task makes it
                ' throw.
                runningTask.Start()
            Next

            Await Task.Delay(delayBetweenTasks)

            batchNumber += 1

        Loop Until token.IsCancellationRequested
    End Function
End Class
