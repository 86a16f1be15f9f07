Imports System.Threading
Imports EASY_PAGES_DOWNLOADER.My
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test on a thread of its own, so that it meets the program's windows (My.Forms, one set a
''' thread) as a fresh start does.
''' </summary>
Module Program

    Public Sub Run(ByVal body As Action(Of MyProject.MyForms))
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    body(MyProject.Forms)
                                Catch ex As Exception
                                    failure = ex
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub
End Module
