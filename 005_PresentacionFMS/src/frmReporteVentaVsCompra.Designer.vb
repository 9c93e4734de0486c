<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReporteVentaVsCompra
    Inherits Presentacion.Plantilla.FrmPlantilla

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReporteVentaVsCompra))
        Me.gbReporteVentaVsCompra = New System.Windows.Forms.GroupBox()
        Me.tlpVentaVsCompra = New System.Windows.Forms.TableLayoutPanel()
        Me.DateFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.lblHastaVentavsCompra = New System.Windows.Forms.Label()
        Me.DateFechaInicio = New System.Windows.Forms.DateTimePicker()
        Me.lbldesdeVentavsCompra = New System.Windows.Forms.Label()
        Me.MenuAceptarCancelar1 = New Presentacion.Plantilla.MenuAceptarCancelar()
        Me.gbReporteVentaVsCompra.SuspendLayout()
        Me.tlpVentaVsCompra.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbReporteVentaVsCompra
        '
        Me.gbReporteVentaVsCompra.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.gbReporteVentaVsCompra.Controls.Add(Me.tlpVentaVsCompra)
        Me.gbReporteVentaVsCompra.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gbReporteVentaVsCompra.Location = New System.Drawing.Point(0, 30)
        Me.gbReporteVentaVsCompra.Name = "gbReporteVentaVsCompra"
        Me.gbReporteVentaVsCompra.Size = New System.Drawing.Size(405, 135)
        Me.gbReporteVentaVsCompra.TabIndex = 42
        Me.gbReporteVentaVsCompra.TabStop = False
        Me.gbReporteVentaVsCompra.Text = "Fecha de Venta vs Compra"
        '
        'tlpVentaVsCompra
        '
        Me.tlpVentaVsCompra.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tlpVentaVsCompra.ColumnCount = 4
        Me.tlpVentaVsCompra.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.23669!))
        Me.tlpVentaVsCompra.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 131.0!))
        Me.tlpVentaVsCompra.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 49.0!))
        Me.tlpVentaVsCompra.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 149.0!))
        Me.tlpVentaVsCompra.Controls.Add(Me.DateFechaFin, 3, 1)
        Me.tlpVentaVsCompra.Controls.Add(Me.lblHastaVentavsCompra, 2, 1)
        Me.tlpVentaVsCompra.Controls.Add(Me.DateFechaInicio, 1, 1)
        Me.tlpVentaVsCompra.Controls.Add(Me.lbldesdeVentavsCompra, 0, 1)
        Me.tlpVentaVsCompra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpVentaVsCompra.Location = New System.Drawing.Point(3, 16)
        Me.tlpVentaVsCompra.Name = "tlpVentaVsCompra"
        Me.tlpVentaVsCompra.RowCount = 3
        Me.tlpVentaVsCompra.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.07042!))
        Me.tlpVentaVsCompra.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpVentaVsCompra.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tlpVentaVsCompra.Size = New System.Drawing.Size(399, 116)
        Me.tlpVentaVsCompra.TabIndex = 35
        '
        'DateFechaFin
        '
        Me.DateFechaFin.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DateFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateFechaFin.Location = New System.Drawing.Point(253, 57)
        Me.DateFechaFin.Name = "DateFechaFin"
        Me.DateFechaFin.Size = New System.Drawing.Size(105, 20)
        Me.DateFechaFin.TabIndex = 28
        '
        'lblHastaVentavsCompra
        '
        Me.lblHastaVentavsCompra.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblHastaVentavsCompra.AutoSize = True
        Me.lblHastaVentavsCompra.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblHastaVentavsCompra.Location = New System.Drawing.Point(212, 60)
        Me.lblHastaVentavsCompra.Name = "lblHastaVentavsCompra"
        Me.lblHastaVentavsCompra.Size = New System.Drawing.Size(35, 13)
        Me.lblHastaVentavsCompra.TabIndex = 27
        Me.lblHastaVentavsCompra.Text = "Hasta"
        '
        'DateFechaInicio
        '
        Me.DateFechaInicio.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DateFechaInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateFechaInicio.Location = New System.Drawing.Point(73, 57)
        Me.DateFechaInicio.Name = "DateFechaInicio"
        Me.DateFechaInicio.Size = New System.Drawing.Size(101, 20)
        Me.DateFechaInicio.TabIndex = 38
        Me.DateFechaInicio.Value = New Date(2013, 1, 22, 15, 9, 21, 0)
        '
        'lbldesdeVentavsCompra
        '
        Me.lbldesdeVentavsCompra.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lbldesdeVentavsCompra.AutoSize = True
        Me.lbldesdeVentavsCompra.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lbldesdeVentavsCompra.Location = New System.Drawing.Point(29, 60)
        Me.lbldesdeVentavsCompra.Name = "lbldesdeVentavsCompra"
        Me.lbldesdeVentavsCompra.Size = New System.Drawing.Size(38, 13)
        Me.lbldesdeVentavsCompra.TabIndex = 25
        Me.lbldesdeVentavsCompra.Text = "Desde"
        '
        'MenuAceptarCancelar1
        '
        Me.MenuAceptarCancelar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.MenuAceptarCancelar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuAceptarCancelar1.Location = New System.Drawing.Point(0, 0)
        Me.MenuAceptarCancelar1.Name = "MenuAceptarCancelar1"
        Me.MenuAceptarCancelar1.Size = New System.Drawing.Size(405, 24)
        Me.MenuAceptarCancelar1.TabIndex = 36
        '
        'frmReporteVentaVsCompra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(405, 165)
        Me.Controls.Add(Me.MenuAceptarCancelar1)
        Me.Controls.Add(Me.gbReporteVentaVsCompra)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmReporteVentaVsCompra"
        Me.Text = "Reporte Venta Vs Compra"
        Me.gbReporteVentaVsCompra.ResumeLayout(False)
        Me.tlpVentaVsCompra.ResumeLayout(False)
        Me.tlpVentaVsCompra.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbReporteVentaVsCompra As System.Windows.Forms.GroupBox
    Friend WithEvents tlpVentaVsCompra As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DateFechaFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblHastaVentavsCompra As System.Windows.Forms.Label
    Friend WithEvents DateFechaInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbldesdeVentavsCompra As System.Windows.Forms.Label
    Friend WithEvents MenuAceptarCancelar1 As Presentacion.Plantilla.MenuAceptarCancelar
End Class
