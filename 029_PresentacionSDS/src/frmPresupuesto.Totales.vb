' Fills the invoice form's total and count labels from the product grid and from the invoice
' detail lines, in two variants. TotalBematech truncates the discount and rebuilds the amount due
' from its own labels. TotalBixolon rounds the discount and adds tax to the summed Total column.
' Removing grid rows refreshes only the article count. Selecting a grid row loads the catalog grid
' with items found from that row's first and fourth cells.
Partial Public Class frmPresupuesto
	Inherits Presentacion.Plantilla.FrmPlantilla

#Region "   Declaraciones   "

#End Region

#Region "   Eventos 	Formulario  "

#End Region

#Region "   Eventos 	Controles   "

#End Region

#Region "   Procedimientos  "

	Private Sub TotalBematech()
		Try
			' CInt rounds the summed quantities to the nearest whole number, with ties going to
			' even, so quantities of 1.5 and 1 show as 2.
			lblNumeroArticulos.Text = CInt(Aggregate x As DataGridViewRow In dgProductos.Rows Into Sum(Convert.ToDouble(x.Cells("Cantidad").Value)))
			' Each row adds its percent discount times its line amount. For example, 10 percent on
			' 2 units at 50 adds 0.10 × 2 × 50 = 10.
			Dim descuento As Double = Aggregate x As DataGridViewRow In dgProductos.Rows Into Sum(Convert.ToDouble(x.Cells("Descuento").Value) / 100 * Convert.ToDouble(x.Cells("Cantidad").Value) * Convert.ToDouble(x.Cells("Precio").Value))
			lblDescuento.Text = descuento
			Dim entero As Double = Int(descuento)
			Dim dec As Double = descuento - Int(descuento)
			' The discount's fractional part is cut, not rounded, by keeping the first four
			' characters of its fixed-point text: 12.3456 gives 0.3456, then "0.34", so the label
			' shows 12.34 rather than 12.35; a float error such as 4.4E-16 gives "0.00".
			If dec > 0 Then dec = CDbl(Mid(Format(dec, "0.0000000000"), 1, 4))
			' Int floors the discount, so on a positive discount the kept whole part and the cut
			' fraction add back to the truncated amount.
			lblDescuento.Text = entero + dec
			lblDescuento.Text = Format(CDbl(lblDescuento.Text), "###,###0.00")
			Dim subTotal As Double = Aggregate x As DataGridViewRow In dgProductos.Rows Into Sum(Convert.ToDouble(x.Cells("Precio").Value) * Convert.ToDouble(x.Cells("Cantidad").Value))
			lblSubTotal.Text = Format(subTotal, "###,###0.00")
			Dim impuesto As Double = Aggregate x As DataGridViewRow In dgProductos.Rows Into Sum(Convert.ToDouble(x.Cells("Impuesto").Value))
			lblImpuesto.Text = Format(impuesto, "###,###0.00")
			Dim total As Double = Aggregate x As DataGridViewRow In dgProductos.Rows Into Sum(Convert.ToDouble(x.Cells("Total").Value))
			' The amount due is built from the label texts rather than the raw sums, so it uses
			' the truncated two-decimal discount. For example, a subtotal of 100.00, a discount of
			' 10.00 and a tax of 12 give 102.00.
			lblTotalAPagar.Text = Format(CDbl(lblSubTotal.Text) - CDbl(lblDescuento.Text) + impuesto, "###,###0.00")

			'calcular numero de productos controlados - Medicamentos
			Dim CantidadControlados As Integer = (From _fact In _FacturaCab.FacturaDet Where _fact.Producto.Controlado = True Select _fact.Cantidad).Sum
			' These quantities come from the invoice detail lines in _FacturaCab, not from the
			' grid, so they follow that collection even when it differs from the rows shown.
			lblControlados.Text = CantidadControlados
			'calcular numero de productos controlados - Sustancias
			Dim CantidadPsicotropicos As Integer = (From _fact In _FacturaCab.FacturaDet Where _fact.Producto.Psicotropico = True Select _fact.Cantidad).Sum
			lblPsicotropicos.Text = CantidadPsicotropicos
			'calcular numero de Tipo de Medicinas
			Dim CantidadMisc As Integer = (From _fact In _FacturaCab.FacturaDet Where _fact.Producto.Tipo.Descripcion.Contains("Miscelaneos") Select _fact.Cantidad).Sum
			' A line counts in a category when its product type description contains that word.
			' One description can therefore add to more than one of these labels.
			lblMiscelaneos.Text = CantidadMisc
			Dim CantidadMedicina As Integer = (From _fact In _FacturaCab.FacturaDet Where _fact.Producto.Tipo.Descripcion.Contains("Medicinas") Select _fact.Cantidad).Sum
			lblMedicinas.Text = CantidadMedicina
			Dim CantidadNat As Integer = (From _fact In _FacturaCab.FacturaDet Where _fact.Producto.Tipo.Descripcion.Contains("Naturales") Select _fact.Cantidad).Sum
			lblNaturales.Text = CantidadNat


		Catch ex As Exception

		End Try
	End Sub
	''' <summary>
	''' Unlike TotalBematech, this variant reports any exception in a message box and does not
	''' truncate the discount.
	''' </summary>
	Private Sub TotalBixolon()
		Try
			lblNumeroArticulos.Text = CInt(Aggregate x As DataGridViewRow In dgProductos.Rows Into Sum(Convert.ToDouble(x.Cells("Cantidad").Value)))
			' Format rounds the discount to two decimals, so 12.3456 shows as 12.35.
			lblDescuento.Text = Format((Aggregate x As DataGridViewRow In dgProductos.Rows Into Sum(Convert.ToDouble(x.Cells("Descuento").Value) / 100 * Convert.ToDouble(x.Cells("Cantidad").Value) * Convert.ToDouble(x.Cells("Precio").Value))), "###,###0.00")
			Dim subTotal As Double = Aggregate x As DataGridViewRow In dgProductos.Rows Into Sum(Convert.ToDouble(x.Cells("Precio").Value) * Convert.ToDouble(x.Cells("Cantidad").Value))
			lblSubTotal.Text = Format(subTotal, "###,###0.00")
			Dim impuesto As Double = Aggregate x As DataGridViewRow In dgProductos.Rows Into Sum(Convert.ToDouble(x.Cells("Impuesto").Value))
			lblImpuesto.Text = Format(impuesto, "###,###0.00")
			Dim total As Double = Aggregate x As DataGridViewRow In dgProductos.Rows Into Sum(Convert.ToDouble(x.Cells("Total").Value))
			' The amount due is the summed Total column plus the summed Impuesto column; neither
			' the subtotal nor the discount label enters it.
			lblTotalAPagar.Text = Format(total + impuesto, "###,###0.00")

			'calcular numero de productos controlados - Medicamentos
			Dim CantidadControlados As Integer = (From _fact In _FacturaCab.FacturaDet Where _fact.Producto.Controlado = True Select _fact.Cantidad).Sum
			lblControlados.Text = CantidadControlados
			'calcular numero de productos controlados - Sustancias
			Dim CantidadPsicotropicos As Integer = (From _fact In _FacturaCab.FacturaDet Where _fact.Producto.Psicotropico = True Select _fact.Cantidad).Sum
			lblPsicotropicos.Text = CantidadPsicotropicos

			'calcular numero de Tipo de Medicinas
			Dim CantidadMisc As Integer = (From _fact In _FacturaCab.FacturaDet Where _fact.Producto.Tipo.Descripcion.Contains("Miscelaneos") Select _fact.Cantidad).Sum
			lblMiscelaneos.Text = CantidadMisc
			Dim CantidadMedicina As Integer = (From _fact In _FacturaCab.FacturaDet Where _fact.Producto.Tipo.Descripcion.Contains("Medicinas") Select _fact.Cantidad).Sum
			lblMedicinas.Text = CantidadMedicina
			Dim CantidadNat As Integer = (From _fact In _FacturaCab.FacturaDet Where _fact.Producto.Tipo.Descripcion.Contains("Naturales") Select _fact.Cantidad).Sum
			lblNaturales.Text = CantidadNat


		Catch ex As Exception
			MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

#End Region

#Region "   Funciones   "

	''' <summary>
	''' After rows are removed, only the article count is recomputed; the money and category labels
	''' keep their earlier values.
	''' </summary>
	Private Sub dgProductos_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles dgProductos.RowsRemoved
		Try
			lblNumeroArticulos.Text = CInt(Aggregate x As DataGridViewRow In dgProductos.Rows Into Sum(Convert.ToDouble(x.Cells("Cantidad").Value)))
		Catch ex As Exception
			MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	Private Sub dgProductos_SelectionChanged(sender As Object, e As EventArgs) Handles dgProductos.SelectionChanged
		CargarSeleccionDeProductosEnCatalogo()
	End Sub

	Private Sub CargarSeleccionDeProductosEnCatalogo()
		Try
			'cargar el catalogo
			If dgProductos.CurrentRow.Index < dgProductos.RowCount - 1 Then

				' This runs only when the current row is not the grid's last row. The first cell
				' of that row is passed as an integer and the fourth as a price to look up catalog
				' items.
				_listcatalogoproductos = _ctrlproducto.ObtenerItemsLightPorPrecio(CInt(dgProductos.CurrentRow.Cells(0).Value), CDbl(dgProductos.CurrentRow.Cells(3).Value))

				If _listcatalogoproductos.Count > 0 Then
					' Clearing the data source before assigning the new list resets the catalog
					' grid's rows before the new items are bound.
					dgCatalogo.DataSource = Nothing
					dgCatalogo.DataSource = _listcatalogoproductos
					' The index passed is whichever catalog row is current once the new list has
					' been bound.
					CargarDatosSeleccion(dgCatalogo.CurrentRow.Index)
				Else
					dgCatalogo.DataSource = Nothing
				End If
				' bolBuscar is cleared whether or not any catalog items were found.
				bolBuscar = False
			End If
		Catch ex As Exception
			MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

#End Region

End Class
