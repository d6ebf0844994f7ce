' Lets the user pick a printer and paper size, then saves the choice through Printer_class and the
' shared var_printer and var_printer_paper values. Loading fills the printer list, choosing a
' printer refills the paper list, and saving needs both choices.
Imports System.Drawing.Printing

Public Class Printer_form

    Private obj_printer As New PrinterSettings
    Dim lib_printer As New Printer_class

    Private Sub PrintSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim v As Object
        For Each v In PrinterSettings.InstalledPrinters
            cboPrinter.Items.Add(v)
        Next
        ' Setting Text to the saved name selects the matching printer, which raises
        ' SelectedIndexChanged and fills the paper list.
        If cboPrinter.Items.Count > 0 Then cboPrinter.Text = var_printer
    End Sub

    Private Sub cboPrinter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPrinter.SelectedIndexChanged
        Dim i As Int32
        obj_printer.PrinterName = cboPrinter.Text
        ' The list is cleared first so that paper names from the previously chosen printer do not
        ' remain.
        cboPaper.Items.Clear()
        For i = 0 To obj_printer.PaperSizes.Count - 1
            cboPaper.Items.Add(obj_printer.PaperSizes(i).PaperName)
        Next
        If cboPaper.Items.Count > 0 Then cboPaper.Text = var_printer_paper
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSimpan.Click
        If cboPrinter.Text = "" OrElse cboPaper.Text = "" Then
            MsgBox("Choose printer and paper.", MsgBoxStyle.Critical, Text)
            Exit Sub
        Else
            ' The choice is saved before the shared values are updated, so later printing uses the
            ' new printer and paper.
            lib_printer.set_print_setup(cboPrinter.Text, cboPaper.Text)
            var_printer = cboPrinter.Text
            var_printer_paper = cboPaper.Text
        End If
    End Sub

    Private Sub btnTutup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTutup.Click
        Me.Close()
    End Sub
End Class
