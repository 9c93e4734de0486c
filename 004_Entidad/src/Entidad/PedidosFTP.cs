/*
 * Plain data holder with no logic: five strings and an int cantidad that defaults to 0.
 */
namespace Entidad
{
    public class PedidosFTP
    {
        public string codigo { get; set; }
        public string descripcion { get; set; }
        public int cantidad { get; set; }
        public string codigoMaterial { get; set; }
        public string nroPedido { get; set; }
        public string sucursal { get; set; }
    }
}
