/*
 * Order and line-item shapes serialized with Newtonsoft.Json. Properties marked JsonIgnore stay in
 * memory but are left out of the JSON. An OrdenCompra therefore serializes its header fields and
 * the Detalles list, each line item only its code, quantity and discount, and an OrdenCompraExcel
 * only code and quantity.
 */
using System.Collections.Generic;
using Newtonsoft.Json;

namespace Entidad
{
    public class OrdenCompra
    {
        /// <summary>
        /// Only the single Detalle object is created here; the Detalles list stays null until
        /// assigned, and is written as null in the JSON if left so.
        /// </summary>
        public OrdenCompra()
        {
            Detalle = new Detalles();
        }
        public string NumeroPedido { get; set; }
        public string CodigoCliente { get; set; }
        public decimal DescuentoNegociado { get; set; }
        public string CodigoSede { get; set; }
        public string NOMBREAPP { get; set; }
        public string VERSIONAPP { get; set; }
        [JsonIgnore]
        public string IPROVEEDOR { get; set; }
        public List<Detalles> Detalles { get; set; }
        [JsonIgnore]
        public Detalles Detalle { get; set; }
    }

    public class Detalles
    {
        [JsonIgnore]
        public string NumeroPedido { get; set; }
        public string CodigoProducto { get; set; }
        [JsonIgnore]
        public string CodigoBarraProducto { get; set; }
        [JsonIgnore]
        public string DescripcionProducto { get; set; }
        [JsonIgnore]
        public double Precio { get; set; }
        public int Cantidad { get; set; }
        public decimal DescuentoNegociado { get; set; }
    }
    public class OrdenCompraExcel
    {
        public string CodigoProducto { get; set; }
        [JsonIgnore]
        public string CodigoBarraProducto { get; set; }
        [JsonIgnore]
        public string DescripcionProducto { get; set; }
        [JsonIgnore]
        public double Precio { get; set; }
        public int Cantidad { get; set; }
    }
}
