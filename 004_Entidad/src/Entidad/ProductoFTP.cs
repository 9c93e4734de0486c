/*
 * Plain data holder with no logic; every value, PrecioRef and Existencia included, is a string, so
 * nothing here parses or checks its contents.
 */
namespace Entidad
{
    public class ProductoFTP
    {
        public string Codigo { get; set; }
        public string Descripcion { get; set; }
        public string CodigoBarra { get; set; }
        public string PrecioRef { get; set; }
        public string Existencia { get; set; }
        public string Dcto { get; set; }
        public string Alicuota { get; set; }
        public string Regulado { get; set; }
        public string UnidadEmpaque { get; set; }
        public string DescuentoEmpaque { get; set; }     
    }

    
}
