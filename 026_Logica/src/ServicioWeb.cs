using Entidad;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;
using System;
using System.Collections.Generic;
using System.Configuration;
using System.Data;
using System.Data.SqlClient;
using System.IO;
using System.Net;
using System.Net.Http;
using System.Net.Http.Headers;
using System.Net.Mail;
using System.Reflection;
using System.Text;
using System.Xml;

namespace Logica
{
    /// <summary>
    /// Exchanges catalogues, inventories, invoices and purchase orders with a supplier's web
    /// service, and mails orders and withholding vouchers. The service lives at the supplier's
    /// VURL; the addresses of BaseRepository are relative to it. Every call first asks
    /// urlAutorizacion for a token with the supplier's VLOGIN and VPASSWORD.
    /// </summary>
    public class ServicioWeb : BaseRepository
    {
        /// <summary>
        /// Set to true when a download of that kind fails for any supplier. ServicioPrincipal
        /// clears them as each pass starts and reads them after it, so they tell of that pass only.
        /// </summary>
        public bool _fallodescargarCatalogo = false;
        public bool _fallodescargarInventario = false;
        public bool _fallodescargarFactura = false;

        /*===========================================================================
        Constructor de la clase
            ==========================================================================*/
        public ServicioWeb() : base()
        {
        }

        public ServicioWeb(string _cadenaConexion, string _urlAutorizacion, string _urlPedido)
            : base(_cadenaConexion, _urlAutorizacion, _urlPedido)
        {
        }

        #region "Servicio web"
        /// <summary>
        /// Downloads what each flag asks for and the supplier has enabled: the catalogue
        /// (CATALOGO), the inventory with prices (LISTAPRECIO) and the invoices (FACTURA). A
        /// failure is logged and raises its flag; the other downloads still run.
        /// </summary>
        public void IntercambioElectronicoWebService(Proveedor prov, bool catalogo, bool inventario, bool factura)
        {
            if (catalogo && prov.CATALOGO)
            {
                try
                {
                    GuardarProductos(prov, Consultar(prov, urlCatalogo()), true);
                }
                catch (Exception ex)
                {
                    _fallodescargarCatalogo = true;
                    new Utility().RegistrarExcepcion("ServicioWeb", "Catalogo", ex.Message, "", null);
                }
            }
            if (inventario && prov.LISTAPRECIO)
            {
                try
                {
                    GuardarProductos(prov, Consultar(prov, urlInventario()), false);
                }
                catch (Exception ex)
                {
                    _fallodescargarInventario = true;
                    new Utility().RegistrarExcepcion("ServicioWeb", "Inventario", ex.Message, "", null);
                }
            }
            if (factura && prov.FACTURA)
            {
                try
                {
                    GuardarFacturas(prov, Consultar(prov, ConfigurationManager.AppSettings["urlFactura"]));
                }
                catch (Exception ex)
                {
                    _fallodescargarFactura = true;
                    new Utility().RegistrarExcepcion("ServicioWeb", "Factura", ex.Message, "", null);
                }
            }
        }

        /// <summary>
        /// Sends each pending order of the supplier to urlPedido as JSON and marks it sent once
        /// the service has taken it. A refused order stays pending and the error goes to the
        /// caller; an order whose lines cannot be read stays pending and the others go on.
        /// </summary>
        public void EnviarOrdenesCompra(Proveedor prov)
        {
            ServicioFTP ftp = new ServicioFTP(ObtenerStringConnection());
            List<OrdenCompra> ordenes = ftp.ConsultarOrdenesFTP(prov);
            if (ordenes.Count == 0)
            {
                return;
            }
            AssemblyName app = Assembly.GetExecutingAssembly().GetName();
            using (HttpClient cliente = Conectar(prov))
            {
                foreach (OrdenCompra orden in ordenes)
                {
                    List<PedidosFTP> lineas = ftp.ConsultarDetalleOrdenesFTP(prov, orden.NumeroPedido);
                    if (lineas == null)
                    {
                        continue;
                    }
                    orden.NOMBREAPP = app.Name;
                    orden.VERSIONAPP = app.Version.ToString();
                    orden.Detalles = new List<Detalles>();
                    foreach (PedidosFTP linea in lineas)
                    {
                        orden.CodigoCliente = linea.codigo;
                        orden.CodigoSede = linea.sucursal;
                        orden.Detalles.Add(new Detalles { NumeroPedido = orden.NumeroPedido, CodigoProducto = linea.codigoMaterial, DescripcionProducto = linea.descripcion, Cantidad = linea.cantidad });
                    }
                    cliente.PostAsync(urlPedido(), Json(orden)).Result.EnsureSuccessStatusCode();
                    Ejecutar("USP_ACT_ESTADO_ORDENCOMPRA", new SqlParameter("@IORDENCOMPRA", orden.NumeroPedido));
                    Console.WriteLine("Pedido web numero:" + orden.NumeroPedido + "  enviado");
                }
            }
        }

        /// <summary>
        /// Asks for a token and returns a client that sends it with every request.
        /// </summary>
        private HttpClient Conectar(Proveedor prov)
        {
            HttpClient cliente = new HttpClient { BaseAddress = new Uri(prov.VURL) };
            HttpResponseMessage respuesta = cliente.PostAsync(urlAutorizacion(), Json(new { Usuario = prov.VLOGIN, Clave = prov.VPASSWORD })).Result;
            respuesta.EnsureSuccessStatusCode();
            string token = JsonConvert.DeserializeAnonymousType(respuesta.Content.ReadAsStringAsync().Result, new { Token = "" }).Token;
            cliente.DefaultRequestHeaders.Authorization = new AuthenticationHeaderValue("Bearer", token);
            return cliente;
        }

        private string Consultar(Proveedor prov, string url)
        {
            using (HttpClient cliente = Conectar(prov))
            {
                HttpResponseMessage respuesta = cliente.GetAsync(url).Result;
                respuesta.EnsureSuccessStatusCode();
                return respuesta.Content.ReadAsStringAsync().Result;
            }
        }

        private static StringContent Json(object valor)
        {
            return new StringContent(JsonConvert.SerializeObject(valor), Encoding.UTF8, "application/json");
        }

        /// <summary>
        /// Stores the supplier's product list in the same Inventario/Producto layout as the FTP
        /// catalogue. Only the catalogue adds products that are new; both update prices.
        /// </summary>
        private void GuardarProductos(Proveedor prov, string json, bool catalogo)
        {
            XmlDocument xml = new XmlDocument();
            XmlElement inventario = xml.CreateElement("Inventario");
            foreach (ProductoFTP item in JsonConvert.DeserializeObject<List<ProductoFTP>>(json))
            {
                XmlElement producto = xml.CreateElement("Producto");
                Agregar(producto, "Codigo", item.Codigo);
                Agregar(producto, "CodigoBarra", item.CodigoBarra);
                Agregar(producto, "Nombre", item.Descripcion);
                Agregar(producto, "Precio", item.PrecioRef?.Replace(',', '.'));
                Agregar(producto, "Existencia", item.Existencia);
                Agregar(producto, "Descuento", item.Dcto?.Replace(',', '.'));
                Agregar(producto, "GravaImpuesto", item.Alicuota);
                Agregar(producto, "UnidadEmpaque", item.UnidadEmpaque);
                inventario.AppendChild(producto);
            }
            xml.AppendChild(inventario);
            Ejecutar("USP_ACTPRODUCTOPROVEEDORFTP", new SqlParameter("@PRODUCTOS", xml.InnerXml), new SqlParameter("@IProveedor", prov.IPROVEEDOR));

            ServicioFTP ftp = new ServicioFTP(ObtenerStringConnection());
            if (catalogo)
            {
                ftp.IncluirProductos(prov);
            }
            ftp.ActualizarPrecioLista();
            ftp.AuditarSincronizacion(prov, 1);
        }

        private static void Agregar(XmlElement padre, string nombre, string valor)
        {
            if (valor != null)
            {
                XmlElement campo = padre.OwnerDocument.CreateElement(nombre);
                campo.InnerText = valor;
                padre.AppendChild(campo);
            }
        }

        /// <summary>
        /// Each invoice comes as a list of lines with the fields of the FTP invoice file ("D"
        /// lines and one "S" line) and is recorded as the FTP invoices are.
        /// </summary>
        private void GuardarFacturas(Proveedor prov, string json)
        {
            foreach (JArray factura in JsonConvert.DeserializeObject<List<JArray>>(json))
            {
                XmlDocument xml = JsonConvert.DeserializeXmlNode("{\"Factura\":" + factura.ToString(Newtonsoft.Json.Formatting.None) + "}", "Facturas");
                XmlDocument original = new XmlDocument();
                original.AppendChild(original.CreateElement("root")).InnerText = factura.ToString(Newtonsoft.Json.Formatting.None);
                Ejecutar("USP_INCFACTURAPROVEEDOR",
                    new SqlParameter("@IPROVEEDOR", prov.IPROVEEDOR),
                    new SqlParameter("@CODIGO", xml.SelectSingleNode("Facturas/Factura/Codigo").InnerText),
                    new SqlParameter("@FECHA", xml.SelectSingleNode("Facturas/Factura/Fecha").InnerText),
                    new SqlParameter("@NUMORDEN", xml.SelectSingleNode("Facturas/Factura/NumeroPedido").InnerText),
                    new SqlParameter("@XML", xml.InnerXml),
                    new SqlParameter("@XMLORIGINAL", original.InnerXml));
            }
            ServicioFTP ftp = new ServicioFTP(ObtenerStringConnection());
            ftp.IncluirFacturaRecepciondeMercancia();
            ftp.AuditarSincronizacion(prov, 2);
        }
        #endregion

        #region "Correo"
        /// <summary>
        /// Mails each pending order to the supplier as a spreadsheet (';'-separated, one line per
        /// product) written to RUTA_DOCUMENTO, with the mail settings of document type 1 (orders),
        /// and marks it sent. An order whose lines cannot be read stays pending and the others go on.
        /// </summary>
        public void EnviarCorreoExel(Proveedor prov)
        {
            ServicioFTP ftp = new ServicioFTP(ObtenerStringConnection());
            List<OrdenCompra> ordenes = ftp.ConsultarOrdenesFTP(prov);
            if (ordenes.Count == 0)
            {
                return;
            }
            Correo correo = ConsultarCorreo(1);
            foreach (OrdenCompra orden in ordenes)
            {
                List<PedidosFTP> lineas = ftp.ConsultarDetalleOrdenesFTP(prov, orden.NumeroPedido);
                if (lineas == null)
                {
                    continue;
                }
                string archivo = Path.Combine(correo.RUTA_DOCUMENTO, "ORDEN-" + orden.NumeroPedido + ".csv");
                Directory.CreateDirectory(Path.GetFullPath(correo.RUTA_DOCUMENTO + "/"));
                using (StreamWriter writer = new StreamWriter(archivo, false, Encoding.UTF8))
                {
                    writer.WriteLine("Codigo;Descripcion;Cantidad");
                    foreach (PedidosFTP linea in lineas)
                    {
                        writer.WriteLine(string.Concat(linea.codigoMaterial, ";", linea.descripcion, ";", linea.cantidad));
                    }
                }
                EnviarCorreo(correo, prov.VCORREO, archivo);
                Ejecutar("USP_ACT_ESTADO_ORDENCOMPRA", new SqlParameter("@IORDENCOMPRA", orden.NumeroPedido));
            }
        }

        /// <summary>
        /// Mails each withholding voucher of the supplier not yet sent, the PDF
        /// "VTIPORET-INUMERORET.pdf" in RUTA_DOCUMENTO with the settings of document type 2, and
        /// marks it sent. A voucher whose PDF has not been made yet waits for a later pass.
        /// </summary>
        public void EnviarCorreoPDF(Proveedor prov)
        {
            Correo correo = null;
            foreach (CompraRetencion retencion in ConsultarRetenciones(prov))
            {
                correo = correo ?? ConsultarCorreo(2);
                string archivo = Path.Combine(correo.RUTA_DOCUMENTO, retencion.VTIPORET + "-" + retencion.INUMERORET + ".pdf");
                if (File.Exists(archivo))
                {
                    EnviarCorreo(correo, prov.VCORREO, archivo);
                    Ejecutar("USP_ACTRETENCIONCORREO", new SqlParameter("@INUMERORET", retencion.INUMERORET));
                }
            }
        }

        private List<CompraRetencion> ConsultarRetenciones(Proveedor prov)
        {
            List<CompraRetencion> lista = new List<CompraRetencion>();
            using (SqlConnection conn = new SqlConnection(ObtenerStringConnection()))
            using (SqlCommand command = new SqlCommand("USP_CONRETENCIONCORREO", conn))
            {
                conn.Open();
                command.CommandType = CommandType.StoredProcedure;
                command.Parameters.Add(new SqlParameter("@IPROVEEDOR", prov.IPROVEEDOR));
                using (SqlDataReader reader = command.ExecuteReader())
                {
                    while (reader.Read())
                    {
                        lista.Add(new CompraRetencion
                        {
                            INUMERORET = Convert.ToInt32(reader["INUMERORET"]),
                            IPROVEEDOR = Convert.ToInt32(reader["IPROVEEDOR"]),
                            VTIPORET = reader["VTIPORET"].ToString(),
                            ICOMPRA = Convert.ToInt32(reader["ICOMPRA"])
                        });
                    }
                }
            }
            return lista;
        }

        /// <summary>
        /// The mail settings of a document type (1 orders, 2 withholdings), as the forms read
        /// them.
        /// </summary>
        private Correo ConsultarCorreo(int tipoDocumento)
        {
            Correo correo = new Correo();
            using (SqlConnection conn = new SqlConnection(ObtenerStringConnection()))
            using (SqlCommand command = new SqlCommand("USP_CONPARAMETROSENVIOCORREO", conn))
            {
                conn.Open();
                command.CommandType = CommandType.StoredProcedure;
                command.Parameters.Add(new SqlParameter("@tipoDocumento", tipoDocumento));
                using (SqlDataReader reader = command.ExecuteReader())
                {
                    while (reader.Read())
                    {
                        correo.RUTA_DOCUMENTO = reader["RUTA_DOCUMENTO"].ToString();
                        correo.NOMBRE_REMITENTE = reader["NOMBRE_REMITENTE"].ToString();
                        correo.CORREO_REMITENTE = reader["CORREO_REMITENTE"].ToString();
                        correo.CLAVECORREO_REMITENTE = reader["CLAVECORREO_REMITENTE"].ToString();
                        correo.VSUBJECT = reader["VSUBJECT"].ToString();
                        correo.VBODY = reader["VBODY"].ToString();
                        correo.VHOST = reader["VHOST"].ToString();
                        correo.VNOMBREDOCUMENTO = reader["VNOMBREDOCUMENTO"].ToString();
                        correo.RUTA_RPT = reader["RUTA_RPT"].ToString();
                    }
                }
            }
            return correo;
        }

        /// <summary>
        /// Sends one mail with one attachment through VHOST. The port, and SSL where the server
        /// needs it, come from the mailSettings of the program's configuration.
        /// </summary>
        private static void EnviarCorreo(Correo correo, string destino, string archivo)
        {
            using (MailMessage mensaje = new MailMessage())
            using (Attachment adjunto = new Attachment(archivo))
            using (SmtpClient smtp = new SmtpClient(correo.VHOST))
            {
                mensaje.From = new MailAddress(correo.CORREO_REMITENTE, correo.NOMBRE_REMITENTE, Encoding.UTF8);
                mensaje.To.Add(destino);
                mensaje.SubjectEncoding = Encoding.UTF8;
                mensaje.Subject = correo.VSUBJECT;
                mensaje.BodyEncoding = new UTF8Encoding(false);
                mensaje.Body = correo.VBODY;
                mensaje.IsBodyHtml = true;
                mensaje.Attachments.Add(adjunto);
                smtp.Credentials = new NetworkCredential(correo.CORREO_REMITENTE, correo.CLAVECORREO_REMITENTE);
                smtp.Send(mensaje);
            }
        }
        #endregion

        private void Ejecutar(string procedimiento, params SqlParameter[] parametros)
        {
            using (SqlConnection conn = new SqlConnection(ObtenerStringConnection()))
            using (SqlCommand command = new SqlCommand(procedimiento, conn))
            {
                conn.Open();
                command.CommandType = CommandType.StoredProcedure;
                command.Parameters.AddRange(parametros);
                command.ExecuteNonQuery();
            }
        }
    }
}
