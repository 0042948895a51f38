''' <summary>
''' Columns, context menu and the always-enabled Timer1 are set in BackBuy.Designer.vb.
''' </summary>
Friend Class BackBuy

End Class
