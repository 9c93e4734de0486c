/*
 * Plain data holder with no logic; IPROVEEDOR is an int here, whereas Proveedor and OrdenCompra
 * hold it as a string.
 */
namespace Entidad
{
    public class ProveedorFTP
    {
        public int IPROVEEDOR { get; set; }
        public string VNOMDESCARGA { get; set; }
        public string VURLSERVIDOR { get; set; }
        public string VLOGIN { get; set; }
        public string VPASSWORD { get; set; }
        public string VNOMBREARCHIVO { get; set; }
        public string VDIRDESTINO { get; set; }
    }
}
