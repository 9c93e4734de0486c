/*
 * Plain data holder with no logic; ints start at 0, VTIPORET at null.
 */
namespace Entidad
{
    public class CompraRetencion
    {
        public int INUMERORET { get; set; }
        public int IPROVEEDOR { get; set; }
        public string VTIPORET { get; set; }
        public int ICOMPRA { get; set; }
    }
}
