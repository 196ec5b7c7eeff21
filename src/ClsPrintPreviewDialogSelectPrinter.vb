''' <summary>
''' Print preview with one more toolbar button: it lets the user choose the printer and prints the
''' document there. The toolbar is a ToolStrip in .NET and a ToolBar in Mono.
''' </summary>
Public Class ClsPrintPreviewDialogSelectPrinter
    Inherits PrintPreviewDialog

    Private TastoStampante As New ToolBarButton("Stampante...")

    Public Sub New()
        MyBase.New()
        For Each Controllo As Control In Me.Controls
            If TypeOf Controllo Is ToolStrip Then
                CType(Controllo, ToolStrip).Items.Add("Stampante...", Nothing, AddressOf ScegliStampante)
            ElseIf TypeOf Controllo Is ToolBar Then
                ' Mono's Print button only writes "do print here", and a button added after it lies
                ' under Mono's Close button: the Print button does this one's job.
                TastoStampante = CType(Controllo, ToolBar).Buttons(0)
                AddHandler CType(Controllo, ToolBar).ButtonClick, AddressOf ScegliStampante
            End If
        Next
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        ' Mono's preview leaves its controller on the document, and the next preview of the same
        ' document draws into the old one (a blank page): each preview starts from a standard one.
        Me.Document.PrintController = New Printing.StandardPrintController
        MyBase.OnLoad(e)
    End Sub

    Private Sub ScegliStampante(ByVal sender As Object, ByVal e As EventArgs)
        ' The ToolBar reports every button here; only this one is handled.
        If TypeOf e Is ToolBarButtonClickEventArgs AndAlso CType(e, ToolBarButtonClickEventArgs).Button IsNot TastoStampante Then Exit Sub
        ' Mono's preview leaves its own controller on the document, so the page would go back to
        ' the preview: the printer gets a standard one, and the preview's is put back afterwards.
        Dim ControllerAnteprima As Printing.PrintController = Me.Document.PrintController
        Try
            Dim DlgStampante As New PrintDialog
            DlgStampante.Document = Me.Document
            Me.Document.PrintController = New Printing.StandardPrintController
            If DlgStampante.ShowDialog() = DialogResult.OK Then
                Me.Document.Print()
            End If
        Catch ex As Exception
            MostraErrore(ex, "Stampa", "Anteprima")
        Finally
            Me.Document.PrintController = ControllerAnteprima
        End Try
    End Sub
End Class
