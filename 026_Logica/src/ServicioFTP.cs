/*
 * Moves supplier data between remote sources and SQL Server. It downloads inventory and invoice
 * files by FTP or reads them from a directory path, turns their semicolon-separated text into
 * XmlDocuments and passes the XML to stored procedures; it also writes pending purchase orders to
 * text files and uploads them. The entry points IntercambioElectronicoProductosFTP,
 * IntercambioElectronicoFacturasFTP and EnvioPedidosFTP reload the shared _ftp parameters through
 * ConsultarParametrosFTP before any transfer, and the download, listing and upload methods read
 * server, login and password from that object. Inventory parsers append to the shared xml field,
 * which GuardarInventario then sends, so a parse has to come before the save on the same instance.
 * Invoice methods build local paths on destinoFactura, which DireccionFactura has to set first.
 * Most failures are logged through Utility.RegistrarExcepcion and recorded in two public flags
 * rather than thrown.
 */
using System;
using System.Collections.Generic;
using Entidad;
using System.Data.SqlClient;
using System.Net;
using System.IO;
using System.Xml;
using System.Data;
using System.Text;

namespace Logica
{
    ///<summary>
    ///Servicio para gestionar datos desde una conexion con ftp 
    ///</summary>
    public class ServicioFTP
    {
        /// <summary>
        /// Repository created by the constructors and used only to obtain the connection string;
        /// every stored-procedure call in the class opens its own SqlConnection from it.
        /// </summary>
        private BaseRepository _base;
        /// <summary>
        /// Public failure flag for the catalogue path. Failures in inventory download, parsing and
        /// product saving set it to true, and nothing in the class sets it back to false, so once
        /// set it stays true for every later call on the same instance.
        /// </summary>
        public bool _fallodescargarCatalogoInventario = false;
        /// <summary>
        /// Public failure flag for the invoice path, with the same one-way behaviour. List,
        /// download, parse and save failures set it to true, and so do missing FTP parameters in
        /// SincronizacioFacturasFTP; nothing resets it.
        /// </summary>
        public bool _fallodescargarFactura = false;
        /// <summary>
        /// Local folder for downloaded invoices. It keeps its trailing '/' because file names are
        /// appended to it by plain concatenation. It is null until DireccionFactura runs, so
        /// DescargarArchivoFacturaFTP, ArchivoDentroDeDestinoFactura and ObtenerXmlFacturaDrolanca
        /// depend on that call having happened first.
        /// </summary>
        private string destinoFactura;
        /// <summary>
        /// Inventory document shared between the parsers, which append to it, and
        /// GuardarInventario, which sends its InnerXml to the database. The invoice parsers declare
        /// their own local documents and leave this one alone.
        /// </summary>
        private XmlDocument xml = new XmlDocument();
        /// <summary>
        /// Connection parameters for the current operation. ConsultarParametrosFTP writes into this
        /// same object and returns it, and each entry point reloads it for its own download type
        /// (INVENTARIO, FACTURA or PEDIDO), so its values are those of the most recent load.
        /// </summary>
        private ProveedorFTP _ftp = new ProveedorFTP();

        /*===========================================================================
        Constructor de la clase
            ==========================================================================*/
        public ServicioFTP()
        {
            // Builds the repository with its parameterless constructor; what
            // ObtenerStringConnection later returns is then decided inside BaseRepository.
            _base = new BaseRepository();
        }
        public ServicioFTP(string _cadenaConexion)
        {
            // Same as the parameterless form except that the given connection string is handed to
            // the repository; the two remaining arguments are passed as empty strings.
            _base = new BaseRepository(_cadenaConexion, "", "");
        }

        /*===========================================================================
        Logica general de la clase
            ==========================================================================*/
        public bool DescargarArchivoInventarioFTP(Proveedor prov, string urlDestinoInventario)
        {
            // Returns true after a completed download, and also when server URL, login, password
            // or destination is empty, in which case nothing is requested and no file is written,
            // so true does not prove the file exists. False comes only after a logged exception,
            // which also sets the catalogue flag. The request targets VURLSERVIDOR itself, so for
            // this operation the stored server URL has to name the file, not its folder.
            try
            {
                // Only empty strings skip the transfer. A null parameter passes this test and
                // fails later inside the try, where it is logged and turned into false like any
                // other error.
                if (_ftp.VURLSERVIDOR != string.Empty && _ftp.VLOGIN != string.Empty && _ftp.VPASSWORD != string.Empty && urlDestinoInventario != string.Empty)
                {
                    string _nombreInventario = _ftp.VNOMBREARCHIVO;
                    string _destinoInventario = urlDestinoInventario;

                    // Passive mode, binary transfer, no proxy and no keep-alive: the connection is
                    // closed after this single file, so each call opens a new FTP session.
                    FtpWebRequest request = (FtpWebRequest)WebRequest.Create(_ftp.VURLSERVIDOR);
                    request.Credentials = new NetworkCredential(_ftp.VLOGIN, _ftp.VPASSWORD);
                    request.KeepAlive = false;
                    request.Method = WebRequestMethods.Ftp.DownloadFile;
                    request.UseBinary = true;
                    request.Proxy = null;
                    request.UsePassive = true;
                    // For FTP, GetResponse throws WebException when the server answers with an
                    // error status, such as a missing file or a refused login; the first catch
                    // below handles that case.
                    FtpWebResponse response = (FtpWebResponse)request.GetResponse();

                    Stream responseStream = response.GetResponseStream();
                    // OpenOrCreate opens an existing file without truncating it and writes over it
                    // from the first byte.
                    FileStream destino = new FileStream(_destinoInventario, FileMode.OpenOrCreate);
                    // Copies in chunks of at most 2048 bytes until Read returns 0. A 5000-byte
                    // file arrives as 2048, 2048 and 904 bytes when each read fills the buffer.
                    // Read may return fewer bytes than requested, which is why only len bytes are
                    // written each time.
                    int bufferSize = 2048;
                    byte[] buffer = new byte[bufferSize];
                    int len = responseStream.Read(buffer, 0, bufferSize);
                    while (len > 0)
                    {
                        destino.Write(buffer, 0, len);
                        len = responseStream.Read(buffer, 0, bufferSize);
                    }
                    // Closing the FileStream releases the file, so the parser that runs next can
                    // open it for reading.
                    destino.Flush();
                    destino.Close();
                    response.Close();
                    responseStream.Close();
                    // Blocks the calling thread for three seconds after each successful transfer
                    // before true is returned. The empty-parameter path returns without this
                    // pause.
                    System.Threading.Thread.Sleep(3000);
                }
                return true;
            }
            catch (WebException web)
            {
                // FTP protocol and network errors land here. The handling is the same as in the
                // general catch below, which covers local file-system errors on the destination,
                // such as a missing folder or denied access.
                _fallodescargarCatalogoInventario = true;
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "DescargarArchivoInventarioFTP", web.Message.ToString(), "", null);
                return false;
            }
            catch (Exception ex)
            {
                _fallodescargarCatalogoInventario = true;
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "DescargarArchivoInventarioFTP", ex.Message, "", null);
                return false;
            }
        }

        /// <summary>
        /// Derives destinoFactura by removing the last '/'-separated segment from the list-file
        /// path. For "C:/data/FACTURA/Factura.txt" the last segment is "Factura.txt" and the result
        /// is "C:/data/FACTURA/", keeping the trailing slash that later concatenations rely on. A
        /// path with no '/' yields an empty folder. A path ending in '/' has an empty last segment,
        /// which String.Replace rejects with an ArgumentException; that is logged and
        /// destinoFactura keeps its previous value.
        /// </summary>
        public void DireccionFactura(string urlDestinoFactura)
        {
            try
            {
                char delimitador = '/';
                string[] _porciones = urlDestinoFactura.Split(delimitador);
                string _porcionFinal = _porciones[_porciones.Length - 1].ToString();
                destinoFactura = urlDestinoFactura.Replace(_porcionFinal, "");
            }
            catch (Exception ex)
            {
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "DireccionFactura", ex.Message, "", null);
            }

        }

        /// <summary>
        /// Downloads one invoice file, named by _parametroFactura, from the server folder into
        /// destinoFactura. Any exception is logged, sets the failure flag and leaves the loop
        /// without trying again. It also leaves the loop on success, on empty parameters, or when
        /// the name fails the path check.
        /// </summary>
        public void DescargarArchivoFacturaFTP(Proveedor prov, string urlDestinoFactura, string _parametroFactura = null)
        {
            while (true)
            {
                try
                {
                    if (_ftp.VURLSERVIDOR != string.Empty && _ftp.VLOGIN != string.Empty && _ftp.VPASSWORD != string.Empty && urlDestinoFactura != string.Empty)
                    {
                        string _nombreFactura = _parametroFactura;
                        // The destination comes from destinoFactura, not from urlDestinoFactura,
                        // which is only tested for emptiness here. With destinoFactura
                        // "C:/data/FACTURA/" and a listed name "F100.txt", the file is written to
                        // "C:/data/FACTURA/F100.txt", which is where ObtenerXmlFacturaDrolanca and
                        // obtenerXmlOrginal look for it.
                        string _destinoFactura = this.destinoFactura + _parametroFactura;
                        // The path check runs before any request is made. It stops a listed name
                        // such as "../x" from writing outside the invoice folder, and it sets the
                        // failure flag without making a request.
                        if (!ArchivoDentroDeDestinoFactura(_nombreFactura))
                        {
                            _fallodescargarFactura = true;
                            Utility utilRuta = new Utility();
                            utilRuta.RegistrarExcepcion("ServicioFTP", "DescargarArchivoFacturaFTP", "Nombre de archivo fuera de la carpeta de facturas: " + _nombreFactura, "", null);
                            break;
                        }

                        // Each invoice is fetched from the server folder URL plus '/' plus its
                        // listed name. That folder is the same URL DescargarListaFacturasFTP
                        // listed and CrearListaFacturas queried for timestamps.
                        FtpWebRequest request = (FtpWebRequest)WebRequest.Create(_ftp.VURLSERVIDOR + "/" + _nombreFactura);
                        request.Credentials = new NetworkCredential(_ftp.VLOGIN, _ftp.VPASSWORD);
                        request.KeepAlive = false;
                        request.Method = WebRequestMethods.Ftp.DownloadFile;
                        request.UseBinary = true;
                        request.Proxy = null;
                        request.UsePassive = true;

                        FtpWebResponse response = (FtpWebResponse)request.GetResponse();

                        Stream responseStream = response.GetResponseStream();
                        // As in the inventory download, OpenOrCreate does not truncate an existing
                        // file. guardarFacturaBd deletes the local copy after saving it.
                        FileStream destino = new FileStream(_destinoFactura, FileMode.OpenOrCreate);
                        int bufferSize = 2048;
                        byte[] buffer = new byte[bufferSize];
                        int len = responseStream.Read(buffer, 0, bufferSize);
                        while (len > 0)
                        {
                            destino.Write(buffer, 0, len);
                            len = responseStream.Read(buffer, 0, bufferSize);
                        }
                        destino.Flush();
                        destino.Close();
                        response.Close();
                        responseStream.Close();
                        // Three-second pause after each invoice. ProcesarListaFacturas calls this
                        // method once per listed file, so a list of 10 recent invoices adds at
                        // least 30 seconds of waiting.
                        System.Threading.Thread.Sleep(3000);

                    }
                }
                catch (WebException ex)
                {
                    // The failure is only logged and flagged, and nothing is returned.
                    // ProcesarListaFacturas therefore goes on to guardarFacturaBd for the same
                    // name, which works with whatever file, if any, is at that path and logs again
                    // if it cannot read or parse it.
                    _fallodescargarFactura = true;
                    Utility util = new Utility();
                    util.RegistrarExcepcion("ServicioFTP", "DescargarArchivoFacturaFTP", ex.Message.ToString(), "", null);
                }
                catch (Exception ex)
                {
                    _fallodescargarFactura = true;
                    Utility util = new Utility();
                    util.RegistrarExcepcion("ServicioFTP", "DescargarArchivoFacturaFTP", ex.Message, "", null);
                }
                // Reached after a successful download, a logged failure, or when a parameter is
                // empty.
                break;
            }
        }

        #region "Inventario Cobeca"
        /// <summary>
        /// Builds the inventory document from a catalogue file read directly with StreamReader from
        /// VURLSERVIDOR + "COCATALOGOG.TXT", so for this provider the stored server value is a
        /// directory path ending in a separator, not an FTP URL. The _ftp parameter hides the field
        /// of the same name; SincronizacionProductosFTP passes the field itself. The first pass
        /// regroups the source into one line per product in urlDestinoInventario. The second pass
        /// parses those lines into Producto elements under an Inventario root in the shared xml
        /// field.
        /// </summary>
        public XmlDocument ObtenerXmlInventarioCobeca(ProveedorFTP _ftp, string urlDestinoInventario)
        {
            try
            {
                using (StreamReader reader = new StreamReader((_ftp.VURLSERVIDOR + "COCATALOGOG.TXT"), System.Text.Encoding.UTF8))
                {
                    using (StreamWriter writer = new StreamWriter(urlDestinoInventario))
                    {
                        string dataFromfile;
                        while ((dataFromfile = reader.ReadLine()) != null)
                        {
                            // Regrouping rule: every source line is written followed by ';', and a
                            // line equal to "D0011" first emits '\n' through WriteLine, which
                            // gives a line break plus an empty line. Source lines "T   CATALOGO",
                            // "D0011", "D002123", "D003ABC" become the lines "T   CATALOGO;", ""
                            // and "D0011;D002123;D003ABC;". This is why the parser below skips
                            // empty lines and the header with its trailing ';'.
                            if (dataFromfile == "D0011")
                            {
                                writer.WriteLine('\n');
                            }
                            writer.Write(dataFromfile + ";");
                        }
                        writer.Close();
                        writer.Dispose();

                    }
                }

                using (StreamReader reader = new StreamReader(urlDestinoInventario, System.Text.Encoding.UTF8))
                {
                    string linea;

                    XmlElement padreInventario = xml.CreateElement("Inventario");
                    while ((linea = reader.ReadLine()) != null)
                    {
                        // Empty separator lines and the catalogue header are skipped. Every other
                        // line becomes one Producto, even if none of its fields match, in which
                        // case the Producto element is empty.
                        if (linea != "" && linea != "T   CATALOGO;")
                        {
                            // Splitting on ';' gives the product's fields in source order plus a
                            // trailing empty item from the final ';', which the item != "" test
                            // skips.
                            string[] lineasProductos = linea.Split(';');

                            XmlElement producto = xml.CreateElement("Producto");

                            foreach (var item in lineasProductos)
                            {
                                if (item != "")
                                {
                                    // Each non-empty field is classified by its first four
                                    // characters, so a field shorter than four characters makes
                                    // Substring throw, and the catch ends the whole parse. The
                                    // value is read from a fixed position in the line: D002 from
                                    // index 1, D003 from 2, D004 from 3, D102 from 4, D106 from 5
                                    // and D110 from 6. The record therefore has to list its fields
                                    // in exactly that order after the leading D0011.
                                    if (item.Substring(0, 4) == "D002")
                                    {
                                        XmlElement _codigo = xml.CreateElement("Codigo");
                                        // The four-character prefix is dropped and the rest
                                        // trimmed: a field "D002  123 " gives Codigo "123".
                                        _codigo.InnerText = (lineasProductos[1]).Substring(4).Trim();
                                        producto.AppendChild(_codigo);
                                    }

                                    if (item.Substring(0, 4) == "D003")
                                    {
                                        XmlElement _descripcion = xml.CreateElement("Nombre");
                                        _descripcion.InnerText = (lineasProductos[2]).Substring(4).Trim();
                                        producto.AppendChild(_descripcion);
                                    }

                                    if (item.Substring(0, 4) == "D004")
                                    {
                                        XmlElement codigoBarra = xml.CreateElement("CodigoBarra");
                                        codigoBarra.InnerText = (lineasProductos[3]).Substring(4).Trim();
                                        producto.AppendChild(codigoBarra);
                                    }

                                    if (item.Substring(0, 4) == "D102")
                                    {
                                        XmlElement precio = xml.CreateElement("Precio");
                                        precio.InnerText = (lineasProductos[4]).Substring(4).Trim();
                                        // Decimal commas become dots, so "12,50" is stored as
                                        // "12.50".
                                        precio.InnerText = precio.InnerText.Replace(',', '.');
                                        producto.AppendChild(precio);
                                    }

                                    if (item.Substring(0, 4) == "D106")
                                    {
                                        XmlElement existencia = xml.CreateElement("Existencia");
                                        existencia.InnerText = (lineasProductos[5]).Substring(4).Trim();
                                        producto.AppendChild(existencia);
                                    }

                                    if (item.Substring(0, 4) == "D110")
                                    {
                                        XmlElement unidadEmpaque = xml.CreateElement("UnidadEmpaque");
                                        unidadEmpaque.InnerText = (lineasProductos[6]).Substring(4).Trim();
                                        producto.AppendChild(unidadEmpaque);
                                    }
                                }
                            }

                            // The product is added whether or not any field matched, and the
                            // Inventario root is attached to the document inside the loop. A file
                            // with no product lines therefore leaves xml without a root, its
                            // InnerText stays empty, and SincronizacionProductosFTP skips the
                            // save.
                            padreInventario.AppendChild(producto);
                            xml.AppendChild(padreInventario);
                        }
                    }
                    reader.ReadToEnd();
                    reader.Close();
                    reader.Dispose();
                    // The return value is the shared xml field itself. SincronizacionProductosFTP
                    // ignores it and reads the field, so a null return after a failure does not
                    // keep that caller from using the products appended before the exception.
                    return xml;
                }

            }
            catch (Exception ex)
            {
                _fallodescargarCatalogoInventario = true;
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "ObtenerXmlInventarioCobeca", ex.Message.ToString(), "", null);
                return null;
            }
        }
        #endregion

        #region "Inventario Drolanca"
        /// <summary>
        /// Parses the semicolon-separated inventory file downloaded by
        /// DescargarArchivoInventarioFTP into Producto elements under an Inventario root in the
        /// shared xml field. It returns nothing: success shows only as content in xml, and failure
        /// as the catalogue flag plus a log entry. Columns are taken by position (0 Codigo, 1
        /// CodigoBarra, 2 Nombre, 8 Precio, 9 Existencia, 11 Descuento, 6 GravaImpuesto) and
        /// appended in that element order. Values are not trimmed.
        /// </summary>
        public void ObtenerXmlInventarioDrolanca(string urlDestinoInventario)
        {
            int columnasMinimas = 37; // Menor cantidad de columnas para procesar el inventario y no generar error
            try
            {
                using (StreamReader reader = new StreamReader(urlDestinoInventario, System.Text.Encoding.UTF8))
                {
                    string linea;
                    XmlElement padreInventario = xml.CreateElement("Inventario");
                    while ((linea = reader.ReadLine()) != null)
                    {
                        string[] columnas = linea.Split(';');

                        // Rows below the minimum are skipped silently, with no log and no flag. A
                        // row of exactly 37 fields is used and one of 36 is dropped. A blank line
                        // splits into a single column and falls out the same way.
                        if (columnas.Length >= columnasMinimas)
                        {
                            XmlElement producto = xml.CreateElement("Producto");

                            XmlElement codigo = xml.CreateElement("Codigo");
                            codigo.InnerText = columnas[0];
                            producto.AppendChild(codigo);

                            XmlElement codigoBarra = xml.CreateElement("CodigoBarra");
                            codigoBarra.InnerText = columnas[1];
                            producto.AppendChild(codigoBarra);

                            XmlElement descripcion = xml.CreateElement("Nombre");
                            descripcion.InnerText = columnas[2];
                            producto.AppendChild(descripcion);

                            XmlElement precio = xml.CreateElement("Precio");
                            // Precio and Descuento get the same comma-to-dot change, e.g. "8,75"
                            // becomes "8.75". The other columns are stored exactly as read.
                            precio.InnerText = columnas[8];
                            precio.InnerText = precio.InnerText.Replace(',', '.');
                            producto.AppendChild(precio);

                            XmlElement existencia = xml.CreateElement("Existencia");
                            existencia.InnerText = columnas[9];
                            producto.AppendChild(existencia);

                            XmlElement pvp = xml.CreateElement("Descuento");
                            pvp.InnerText = columnas[11];
                            pvp.InnerText = pvp.InnerText.Replace(',', '.');
                            producto.AppendChild(pvp);

                            XmlElement gravaImpuesto = xml.CreateElement("GravaImpuesto");
                            gravaImpuesto.InnerText = columnas[6];
                            producto.AppendChild(gravaImpuesto);

                            padreInventario.AppendChild(producto);
                            // As in the other parser, the root is attached inside the loop, so a
                            // file with no qualifying row leaves xml without a root and with empty
                            // InnerText.
                            xml.AppendChild(padreInventario);

                        }
                    }
                    reader.ReadToEnd();
                    reader.Close();
                }

            }
            catch (FileNotFoundException fe)
            {
                // A missing file can arise when DescargarArchivoInventarioFTP returned true
                // because a parameter was empty and nothing was downloaded. It is logged and
                // flagged like the other errors.
                _fallodescargarCatalogoInventario = true;
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "ObtenerXmlInventarioDrolanca", fe.Message.ToString(), "", null);
            }
            catch (XmlException xmle)
            {
                _fallodescargarCatalogoInventario = true;
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "ObtenerXmlInventarioDrolanca", xmle.Message.ToString(), "", null);
            }
            catch (Exception ex)
            {
                _fallodescargarCatalogoInventario = true;
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "ObtenerXmlInventarioDrolanca", ex.Message.ToString(), "", null);
            }
        }
        #endregion

        #region"Factura"
        /// <summary>
        /// Requests a directory listing of VURLSERVIDOR and saves the raw response bytes to
        /// urlDestino; CrearListaFacturas later reads that file one name per line. The return value
        /// follows the inventory download's rule: true after a listing or when a parameter is
        /// empty, false only after a logged exception, which also sets the invoice flag.
        /// </summary>
        public bool DescargarListaFacturasFTP(Proveedor prov, string urlDestino)
        {
            // Deleting the old list first means the OpenOrCreate write below starts from an empty
            // file, so no names from an earlier, longer listing survive. The call sits outside the
            // try, so an error while deleting reaches the caller instead of being logged here.
            LimpiarArchivo(urlDestino);
            try
            {
                if (_ftp.VURLSERVIDOR != string.Empty && _ftp.VLOGIN != string.Empty && _ftp.VPASSWORD != string.Empty && urlDestino != string.Empty)
                {
                    FtpWebRequest request = (FtpWebRequest)WebRequest.Create(_ftp.VURLSERVIDOR);
                    request.Credentials = new NetworkCredential(_ftp.VLOGIN, _ftp.VPASSWORD);
					request.KeepAlive = false;
                    // ListDirectory returns bare names rather than detailed entries, which matches
                    // the per-line name handling in CrearListaFacturas.
                    request.Method = WebRequestMethods.Ftp.ListDirectory;
                    request.UseBinary = true;
                    request.Proxy = null;
                    request.UsePassive = true;

                    FtpWebResponse response = (FtpWebResponse)request.GetResponse();

                    FtpStatusCode _estatusEhco = response.StatusCode;

                    Stream responseStream = response.GetResponseStream();
                    FileStream destino = new FileStream(urlDestino, FileMode.OpenOrCreate);
                    int bufferSize = 2048;
                    byte[] buffer = new byte[bufferSize];
                    int len = responseStream.Read(buffer, 0, bufferSize);

                    while (len > 0)
                    {
                        destino.Write(buffer, 0, len);
                        len = responseStream.Read(buffer, 0, bufferSize);
                    }
                    destino.Flush();
                    destino.Close();
                    response.Close();


                }
                return true;
            }
            catch (WebException web)
            {
                _fallodescargarFactura = true;
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "DescargarListaFacturasFTP", web.Message.ToString(), "", null);
                return false;
            }
            catch (Exception ex)
            {
                _fallodescargarFactura = true;
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "DescargarListaFacturasFTP", ex.Message, "", null);
                return false;
            }
        }

        /// <summary>
        /// Deletes the file only if it exists, so a missing path is not an error. There is no try
        /// here: a locked file or denied access throws to the caller.
        /// </summary>
        public void LimpiarArchivo(string archivo)
        {
            if (File.Exists(archivo))
            {
                File.Delete(archivo);
            }
        }

        /// <summary>
        /// Resolves destinoFactura + nombre to an absolute path and accepts it only if it lies
        /// inside the absolute invoice folder. With destinoFactura "C:/data/FACTURA/", "F100.txt"
        /// resolves to C:\data\FACTURA\F100.txt and passes, while "../x.txt" resolves to
        /// C:\data\x.txt and fails. Empty or null names return false, and so do names that
        /// GetFullPath rejects with an exception.
        /// </summary>
        private bool ArchivoDentroDeDestinoFactura(string nombre)
        {
            if (string.IsNullOrEmpty(nombre))
            {
                return false;
            }
            try
            {
                // A null or empty destinoFactura falls back to the current directory, and the
                // concatenation below then resolves the bare name against that same directory, so
                // both sides of the comparison refer to the same base.
                string carpeta = Path.GetFullPath(string.IsNullOrEmpty(destinoFactura) ? "." : destinoFactura);
                // The separator is appended so the prefix test matches whole folder names. Without
                // it, a path in a sibling folder such as C:\data\FACTURA2 would start with
                // C:\data\FACTURA and pass. On Windows, GetFullPath turns '/' into '\', which is
                // why DirectorySeparatorChar is used here.
                if (!carpeta.EndsWith(Path.DirectorySeparatorChar.ToString()))
                {
                    carpeta += Path.DirectorySeparatorChar;
                }
                string ruta = Path.GetFullPath(destinoFactura + nombre);
                // The comparison ignores case, matching how Windows treats path names.
                return ruta.StartsWith(carpeta, StringComparison.OrdinalIgnoreCase);
            }
            catch (Exception)
            {
                return false;
            }
        }

        #region "Factura Cobeca"
        /// <summary>
        /// Builds the invoice document from a file read directly from VURLSERVIDOR + _nroFactura,
        /// so here too the stored server value is a directory path. Pass one regroups the source
        /// into urlDestinoFactura. Pass two turns the regrouped lines into Factura elements under a
        /// Facturas root in a local document: one of Tipo S for the invoice header and one of Tipo
        /// D per detail item. Any exception returns null after logging and setting the invoice
        /// flag.
        /// </summary>
        XmlDocument ObtenerXmlFacturaCobeca(ProveedorFTP _ftp, string _nroFactura, string urlDestinoFactura)
        {
            try
            {
                using (StreamReader reader = new StreamReader((_ftp.VURLSERVIDOR + _nroFactura), System.Text.Encoding.UTF8))
                {
                    using (StreamWriter writer = new StreamWriter(urlDestinoFactura))
                    {
                        string dataFromfile;
                        while ((dataFromfile = reader.ReadLine()) != null)
                        {
                            // Regrouping rule: a line equal to "T   FACTURA" or "T   DETFAC"
                            // starts a new output line, a line starting with D001 gets a '*'
                            // before it, and every line is followed by ';'. Source lines "T
                            // FACTURA", "D002x", "T   DETFAC", "D001A", "D003 2", "D001B" become
                            // an empty first line, "T   FACTURA;D002x;" and "T
                            // DETFAC;*D001A;D003 2;*D001B;".
                            if (dataFromfile == "T   FACTURA")
                            {
                                writer.Write("\n");
                            }
                            else if (dataFromfile == "T   DETFAC")
                            {
                                writer.Write("\n");
                            }
                            // Substring(0, 4) runs on every source line, so a line shorter than
                            // four characters throws and the whole invoice is abandoned through
                            // the catch. The two header lines are ten and eleven characters long
                            // and pass.
                            if (dataFromfile.Substring(0, 4) == "D001")
                            {
                                writer.Write("*");
                            }
                            writer.Write(dataFromfile + ";");
                        }
                        writer.Close();
                        writer.Dispose();


                    }
                }

                // A local document is used, so invoice parsing leaves the shared inventory
                // document untouched.
                XmlDocument xml = new XmlDocument();
                using (StreamReader reader = new StreamReader((urlDestinoFactura), System.Text.Encoding.UTF8))
                {
                    string linea;
                    // codigoFactura carries the invoice number from the header line to the detail
                    // lines after it. Detail lines read before any header get an empty Codigo.
                    string codigoFactura = "";
                    XmlElement padreFactura = xml.CreateElement("Facturas");
                    while ((linea = reader.ReadLine()) != null)
                    {
                        if (linea != "")
                        {
                            string[] lineasFactura = linea.Split(';');
                            string[] lineasDetalleFactura = linea.Split('*');

                            XmlElement factura = xml.CreateElement("Factura");
                            // Header line: Tipo S is written first, then elements in the order
                            // their fields appear. Codigo comes from the D004 field, TotalFactura
                            // from D007 and TotalRenglones from D101; each keeps everything after
                            // the four-character prefix, untrimmed.
                            if (lineasFactura[0] == "T   FACTURA")
                            {
                                factura = xml.CreateElement("Factura");

                                XmlElement tipo = xml.CreateElement("Tipo");
                                tipo.InnerText = "S";
                                factura.AppendChild(tipo);

                                foreach (var item in lineasFactura)
                                {
                                    if (item != "")
                                    {
                                        if (item.Substring(0, 4) == "D004")
                                        {
                                            codigoFactura = item.Substring(4);
                                            XmlElement _codigoFactura = xml.CreateElement("Codigo");
                                            _codigoFactura.InnerText = codigoFactura;
                                            factura.AppendChild(_codigoFactura);
                                        }

                                        if (item.Substring(0, 4) == "D002")
                                        {
                                            XmlElement _fechaFactura = xml.CreateElement("Fecha");
                                            _fechaFactura.InnerText = item.Substring(4);
                                            // A D002 field triggers the date, but the value is
                                            // read from position 2 of the line with its slashes
                                            // removed, so the date has to be the third field. A
                                            // field "D002ab/cd/efgh" at that position yields Fecha
                                            // "abcdefgh".
                                            string fecha = lineasFactura[2].Substring(4);
                                            _fechaFactura.InnerText = fecha.Replace("/", string.Empty);
                                            factura.AppendChild(_fechaFactura);
                                        }

                                        if (item.Substring(0, 4) == "D007")
                                        {
                                            XmlElement _totalFactura = xml.CreateElement("TotalFactura");
                                            _totalFactura.InnerText = item.Substring(4);
                                            factura.AppendChild(_totalFactura);
                                        }

                                        if (item.Substring(0, 4) == "D101")
                                        {
                                            XmlElement _numRenglones = xml.CreateElement("TotalRenglones");
                                            _numRenglones.InnerText = item.Substring(4);
                                            factura.AppendChild(_numRenglones);
                                            // The header element joins the root only when its D101
                                            // field is reached. A header without D101 still sets
                                            // codigoFactura but produces no summary element.
                                            padreFactura.AppendChild(factura);
                                        }
                                    }
                                }
                            }
                            if (lineasFactura[0] == "T   DETFAC")
                            {
                                // Detail line: splitting on '*' gives the "T   DETFAC;" chunk,
                                // which is skipped, followed by one chunk per item, each starting
                                // with its D001 field. Every item becomes its own Factura of Tipo
                                // D carrying the header's invoice code; the D001 field itself is
                                // not copied.
                                foreach (var campoDetFactura in lineasDetalleFactura)
                                {
                                    string[] detFacturas = campoDetFactura.Split(';');
                                    if (detFacturas[0] != "T   DETFAC")
                                    {
                                        factura = xml.CreateElement("Factura");

                                        XmlElement tipo = xml.CreateElement("Tipo");
                                        tipo.InnerText = "D";
                                        factura.AppendChild(tipo);

                                        XmlElement _codigoFactura = xml.CreateElement("Codigo");
                                        _codigoFactura.InnerText = codigoFactura;
                                        factura.AppendChild(_codigoFactura);

                                        foreach (var item in detFacturas)
                                        {
                                            if (item != "")
                                            {
                                                // Detail fields are matched by prefix in any order:
                                                // D003 Cantidad, D016 PrecioUnitario, D007
                                                // TotalNetoPorRenglon, D009 PorcentajeDesc, D102
                                                // Descripcion, D103 CodigoBarra, D104 Lote, D105
                                                // FechaVencimiento, D112 NumeroPedido and D014 IVA.
                                                // Values keep everything after the prefix,
                                                // untrimmed.
                                                if (item.Substring(0, 4) == "D003")
                                                {
                                                    XmlElement cantidad = xml.CreateElement("Cantidad");
                                                    cantidad.InnerText = item.Substring(4);
                                                    factura.AppendChild(cantidad);
                                                 }
                                                if (item.Substring(0, 4) == "D016")
                                                {
                                                    XmlElement precioUnitario = xml.CreateElement("PrecioUnitario");
                                                    precioUnitario.InnerText = item.Substring(4);
                                                    factura.AppendChild(precioUnitario);
                                                }
                                                if (item.Substring(0, 4) == "D007")
                                                {
                                                    XmlElement totalRenglon = xml.CreateElement("TotalNetoPorRenglon");
                                                    totalRenglon.InnerText = item.Substring(4);
                                                    factura.AppendChild(totalRenglon);
                                                }
                                                if (item.Substring(0, 4) == "D009")
                                                {
                                                    XmlElement porcentajeDesc = xml.CreateElement("PorcentajeDesc");
                                                    porcentajeDesc.InnerText = item.Substring(4);
                                                    factura.AppendChild(porcentajeDesc);
                                                }
                                                if (item.Substring(0, 4) == "D102")
                                                {
                                                    XmlElement descripcion = xml.CreateElement("Descripcion");
                                                    descripcion.InnerText = item.Substring(4);
                                                    factura.AppendChild(descripcion);
                                                }
                                                if (item.Substring(0, 4) == "D103")
                                                {
                                                    XmlElement codigoBarra = xml.CreateElement("CodigoBarra");
                                                    codigoBarra.InnerText = item.Substring(4);
                                                    factura.AppendChild(codigoBarra);
                                                }
                                                if (item.Substring(0, 4) == "D104")
                                                {
                                                    XmlElement lote = xml.CreateElement("Lote");
                                                    lote.InnerText = item.Substring(4);
                                                    factura.AppendChild(lote);
                                                }
                                                if (item.Substring(0, 4) == "D105")
                                                {
                                                    XmlElement fechaVencimiento = xml.CreateElement("FechaVencimiento");
                                                    fechaVencimiento.InnerText = item.Substring(4);
                                                    // Slashes are stripped from the expiry value as with
                                                    // the header date, so "ab/cd/efgh" becomes
                                                    // "abcdefgh".
                                                    fechaVencimiento.InnerText =fechaVencimiento.InnerText.Replace("/",string.Empty);
                                                    factura.AppendChild(fechaVencimiento);
                                                }

                                                if (item.Substring(0, 4) == "D112")
                                                {
                                                    XmlElement numeroPedido = xml.CreateElement("NumeroPedido");
                                                    numeroPedido.InnerText = item.Substring(4);
                                                    factura.AppendChild(numeroPedido);

                                                }
                                                if (item.Substring(0, 4) == "D014")
                                                {
                                                    XmlElement IVA = xml.CreateElement("IVA");
                                                    IVA.InnerText = item.Substring(4);
                                                    factura.AppendChild(IVA);

                                                }

                                            }

                                            // This append runs once per field of the item rather
                                            // than once per item. XmlNode.AppendChild first
                                            // removes a node that is already in the tree, so the
                                            // repeated calls leave each item in the root once, at
                                            // the position of its last append.
                                            padreFactura.AppendChild(factura);
                                        }
                                    }
                                }
                            }
                            // A file without any non-empty line gives a document with no root, and
                            // the caller then sends an empty InnerXml.
                            xml.AppendChild(padreFactura);
                        }
                    }
                    reader.ReadToEnd();
                    reader.Close();
                }
                return xml;
            }
            catch (FileNotFoundException fe)
            {
                _fallodescargarFactura = true;
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "ObtenerXmlFacturaCobeca", fe.Message.ToString(), "", null);
                return null;
            }
            catch (XmlException xmle)
            {
                _fallodescargarFactura = true;
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "ObtenerXmlFacturaCobeca", xmle.Message.ToString(), "", null);
                return null;
            }
            catch (Exception ex)
            {
                _fallodescargarFactura = true;
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "ObtenerXmlFacturaCobeca", ex.Message.ToString(), "", null);
                return null;
            }
        }
        #endregion

        #region "Factura Drolanca"
        /// <summary>
        /// Parses the invoice file that DescargarArchivoFacturaFTP saved at destinoFactura +
        /// _nroFactura. Each line is split on ';' and its first column chooses the shape. "D" lines
        /// map columns 0 to 17 (18 values) into a detail Factura, and "S" lines map columns 0 to 16
        /// (17 values) into a summary Factura; the column value itself becomes Tipo. A line of
        /// either kind with fewer columns throws IndexOutOfRangeException, and the whole invoice
        /// returns null through the catch.
        /// </summary>
        XmlDocument ObtenerXmlFacturaDrolanca(Proveedor prov, string _nroFactura)
        {
            try
            {


                using (StreamReader reader = new StreamReader((destinoFactura + _nroFactura), System.Text.Encoding.UTF8))
                {
                    string linea;
                    XmlDocument xml = new XmlDocument();
                    XmlElement padreFactura = xml.CreateElement("Facturas");
                    while ((linea = reader.ReadLine()) != null)
                    {
                        string[] lineasFactura = linea.Split(';');

                        XmlElement factura = xml.CreateElement("Factura");
                        if (lineasFactura[0] == "D")
                        {
                            XmlElement tipo = xml.CreateElement("Tipo");
                            tipo.InnerText = lineasFactura[0];
                            factura.AppendChild(tipo);

                            XmlElement codigo = xml.CreateElement("Codigo");
                            codigo.InnerText = lineasFactura[1];
                            factura.AppendChild(codigo);

                            XmlElement cantidad = xml.CreateElement("Cantidad");
                            cantidad.InnerText = lineasFactura[2];
                            factura.AppendChild(cantidad);

                            XmlElement codigoBarra = xml.CreateElement("CodigoBarra");
                            codigoBarra.InnerText = lineasFactura[3];
                            factura.AppendChild(codigoBarra);

                            XmlElement descripcion = xml.CreateElement("Descripcion");
                            descripcion.InnerText = lineasFactura[4];
                            factura.AppendChild(descripcion);

                            XmlElement precioSugerido = xml.CreateElement("PrecioSugerido");
                            precioSugerido.InnerText = lineasFactura[5];
                            factura.AppendChild(precioSugerido);

                            XmlElement margenDescuento = xml.CreateElement("MargenDescuento");
                            margenDescuento.InnerText = lineasFactura[6];
                            factura.AppendChild(margenDescuento);

                            XmlElement oferta1 = xml.CreateElement("Oferta1");
                            oferta1.InnerText = lineasFactura[7];
                            factura.AppendChild(oferta1);

                            XmlElement descuentoComercial = xml.CreateElement("DescuentoComercial");
                            descuentoComercial.InnerText = lineasFactura[8];
                            factura.AppendChild(descuentoComercial);

                            XmlElement descuentoInternet = xml.CreateElement("DescuentoInternet");
                            descuentoInternet.InnerText = lineasFactura[9];
                            factura.AppendChild(descuentoInternet);

                            XmlElement precioUnitario = xml.CreateElement("PrecioUnitario");
                            precioUnitario.InnerText = lineasFactura[10];
                            factura.AppendChild(precioUnitario);

                            XmlElement iva = xml.CreateElement("IVA");
                            iva.InnerText = lineasFactura[11];
                            factura.AppendChild(iva);

                            XmlElement totalRenglon = xml.CreateElement("TotalNetoPorRenglon");
                            totalRenglon.InnerText = lineasFactura[12];
                            factura.AppendChild(totalRenglon);

                            XmlElement gaceta = xml.CreateElement("Gaceta");
                            gaceta.InnerText = lineasFactura[13];
                            factura.AppendChild(gaceta);

                            XmlElement numeroPedido = xml.CreateElement("NumeroPedido");
                            numeroPedido.InnerText = lineasFactura[14];
                            factura.AppendChild(numeroPedido);

                            XmlElement codigoMaterial = xml.CreateElement("CodigoMaterial");
                            codigoMaterial.InnerText = lineasFactura[15];
                            factura.AppendChild(codigoMaterial);

                            XmlElement oferta = xml.CreateElement("Oferta");
                            oferta.InnerText = lineasFactura[16];
                            factura.AppendChild(oferta);

                            XmlElement oferta2 = xml.CreateElement("Oferta2");
                            oferta2.InnerText = lineasFactura[17];
                            factura.AppendChild(oferta2);
                        }
                        else if (lineasFactura[0] == "S")
                        {
                            XmlElement tipo = xml.CreateElement("Tipo");
                            tipo.InnerText = lineasFactura[0];
                            factura.AppendChild(tipo);

                            XmlElement totDctoInternet = xml.CreateElement("TotalDctoInternet");
                            totDctoInternet.InnerText = lineasFactura[1];
                            factura.AppendChild(totDctoInternet);

                            XmlElement totDctoEspecial = xml.CreateElement("TotalDctoEspecial");
                            totDctoEspecial.InnerText = lineasFactura[2];
                            factura.AppendChild(totDctoEspecial);

                            XmlElement netoFactura = xml.CreateElement("NetoFactura");
                            netoFactura.InnerText = lineasFactura[3];
                            factura.AppendChild(netoFactura);

                            XmlElement baseImponible = xml.CreateElement("BaseImponible");
                            baseImponible.InnerText = lineasFactura[4];
                            factura.AppendChild(baseImponible);

                            XmlElement porcentajeIVA = xml.CreateElement("PorcentajeIVA");
                            porcentajeIVA.InnerText = lineasFactura[5];
                            factura.AppendChild(porcentajeIVA);

                            XmlElement totalIVA = xml.CreateElement("TotalIVA");
                            totalIVA.InnerText = lineasFactura[6];
                            factura.AppendChild(totalIVA);

                            XmlElement totalFactura = xml.CreateElement("TotalFactura");
                            totalFactura.InnerText = lineasFactura[7];
                            factura.AppendChild(totalFactura);

                            XmlElement dctoProntoPago = xml.CreateElement("DescuentoProntoPago");
                            dctoProntoPago.InnerText = lineasFactura[8];
                            factura.AppendChild(dctoProntoPago);

                            XmlElement totProntoPago = xml.CreateElement("TotalProntoPago");
                            totProntoPago.InnerText = lineasFactura[9];
                            factura.AppendChild(totProntoPago);

                            XmlElement fecha = xml.CreateElement("Fecha");
                            fecha.InnerText = lineasFactura[10];
                            factura.AppendChild(fecha);

                            XmlElement nroBultos = xml.CreateElement("NroBultos");
                            nroBultos.InnerText = lineasFactura[11];
                            factura.AppendChild(nroBultos);

                            XmlElement totUnidades = xml.CreateElement("TotalUnidades");
                            totUnidades.InnerText = lineasFactura[12];
                            factura.AppendChild(totUnidades);

                            XmlElement totRenglones = xml.CreateElement("TotalRenglones");
                            totRenglones.InnerText = lineasFactura[13];
                            factura.AppendChild(totRenglones);

                            XmlElement bsfPrecioMarcado = xml.CreateElement("BsFProductosPrecioMarcado");
                            bsfPrecioMarcado.InnerText = lineasFactura[14];
                            factura.AppendChild(bsfPrecioMarcado);

                            XmlElement baseExentoIVA = xml.CreateElement("BaseExentoIVA");
                            baseExentoIVA.InnerText = lineasFactura[15];
                            factura.AppendChild(baseExentoIVA);

                            XmlElement bsfSinPrecioMarcado = xml.CreateElement("BsFProductosSinPrecioMarcado");
                            bsfSinPrecioMarcado.InnerText = lineasFactura[16];
                            factura.AppendChild(bsfSinPrecioMarcado);
                        }

                        // The Factura is appended for every line, so a blank line or a line with
                        // another first column adds an empty Factura element.
                        padreFactura.AppendChild(factura);
                        xml.AppendChild(padreFactura);
                    }
                    reader.ReadToEnd();
                    reader.Close();
                    return xml;
                }
            }

            catch (FileNotFoundException fe)
            {
                _fallodescargarFactura = true;
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "ObtenerXmlFacturaDrolanca", fe.Message.ToString(), "", null);
                return null;
            }
            catch (XmlException xmle)
            {
                _fallodescargarFactura = true;
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "ObtenerXmlFacturaDrolanca", xmle.Message.ToString(), "", null);
                return null;
            }
            catch (Exception ex)
            {
                _fallodescargarFactura = true;
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "ObtenerXmlFacturaDrolanca", ex.Message.ToString(), "", null);
                return null;
            }
        }

        /// <summary>
        /// Wraps the raw text of the local invoice file in a single root element. Setting InnerText
        /// stores it as text, so characters such as '&lt;' and '&amp;' come out escaped in
        /// InnerXml. No encoding is given, so StreamReader uses its default of UTF-8 with
        /// byte-order-mark detection.
        /// </summary>
        XmlDocument obtenerXmlOrginal(string _nroFactura)
        {
            XmlDocument xml = new XmlDocument();
            XmlElement _padreXml = xml.CreateElement("root");
            StreamReader sr = new StreamReader((destinoFactura + _nroFactura));
            _padreXml.InnerText = sr.ReadToEnd();
            xml.AppendChild(_padreXml);
            sr.Close();
            return xml;
        }

        /// <summary>
        /// Same wrapping, but the raw text is read from the source directory at VURLSERVIDOR +
        /// name, the same file that ObtenerXmlFacturaCobeca regroups, rather than from a local
        /// copy.
        /// </summary>
        XmlDocument obtenerXmlOrginalCobeca(string _nroFactura)
        {
            XmlDocument xml = new XmlDocument();
            XmlElement _padreXml = xml.CreateElement("root");
            StreamReader sr = new StreamReader((_ftp.VURLSERVIDOR + _nroFactura));
            _padreXml.InnerText = sr.ReadToEnd();
            xml.AppendChild(_padreXml);
            sr.Close();
            return xml;
        }

        /// <summary>
        /// Stores one downloaded invoice. The raw text and the parsed document go to
        /// IncluirFacturaProveedor together with three values taken from the parsed XML, and the
        /// local file is deleted afterwards. Any exception, including the one caused by a null
        /// document from a failed parse, is logged, sets the invoice flag and leaves the local file
        /// in place.
        /// </summary>
        void guardarFacturaBd(Proveedor prov, string _nroFactura)
        {
            try
            {
                XmlDocument xml = obtenerXmlOrginal(_nroFactura);
                XmlDocument xmlFactura = ObtenerXmlFacturaDrolanca(prov, _nroFactura);
                // SelectSingleNode returns the first match in document order across all Factura
                // elements. Codigo and NumeroPedido exist only on D elements and Fecha only on the
                // S element. For a file of detail lines followed by a summary line, the code and
                // order number therefore come from the first detail line and the date from the
                // summary. A missing node yields null, and the InnerText access then throws.
                string codigo = xmlFactura.SelectSingleNode("Facturas/Factura/Codigo").InnerText;
                string _fecha = xmlFactura.SelectSingleNode("Facturas/Factura/Fecha").InnerText;
                string _numOrden = xmlFactura.SelectSingleNode("Facturas/Factura/NumeroPedido").InnerText;
                IncluirFacturaProveedor(prov, xmlFactura, codigo, _fecha, xml, _numOrden);
                // The file is deleted only after IncluirFacturaProveedor returns. That method logs
                // stored-procedure errors itself, so the file is removed even when the insert
                // failed. An error opening the connection is not caught there; it reaches this
                // catch and the file is kept.
                if (File.Exists((destinoFactura + "/" + _nroFactura)))
                {
                    File.Delete((destinoFactura + "/" + _nroFactura));
                }

            }
            catch (Exception ex)
            {
                _fallodescargarFactura = true;
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "guardarFacturaBd", ex.Message.ToString(), "", null);
            }

        }

        /// <summary>
        /// Directory-based variant: the raw text comes from the source directory and parsing goes
        /// through the temporary file urlDestinoFactura. A null parse result is not checked here;
        /// it fails when IncluirFacturaProveedorCobeca reads its InnerXml inside that method's own
        /// try, where it is logged.
        /// </summary>
        void guardarFacturaCobecaBd(Proveedor prov, string _nroFactura, string urlDestinoFactura)
        {
            try
            {
                XmlDocument xml = obtenerXmlOrginalCobeca(_nroFactura);
                XmlDocument xmlFactura = ObtenerXmlFacturaCobeca(_ftp, _nroFactura, urlDestinoFactura);
                IncluirFacturaProveedorCobeca(prov, xmlFactura, xml);
            }
            catch (Exception ex)
            {
                _fallodescargarFactura = true;
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "guardarFacturaCobecaBd", ex.Message.ToString(), "", null);
            }

        }
        #endregion
        #endregion

        #region "Pedido Ordenes de compra"
        /// <summary>
        /// Writes one order's lines to VDIRDESTINO + VNOMBREARCHIVO + "-" + order number + ".txt".
        /// With VDIRDESTINO "D:/out/", VNOMBREARCHIVO "PED" and order "77", the file is
        /// D:/out/PED-77.txt. An existing file of that name is overwritten, and an empty list still
        /// creates an empty file. enviarPedidoFTP rebuilds the same name, so both calls need the
        /// same _ftp values.
        /// </summary>
        public void EscribirPedidoTxt(Proveedor prov, List<PedidosFTP> _listpedidosFTP, string _nroPedido)
        {
            try
            {
                StreamWriter writer = new StreamWriter(_ftp.VDIRDESTINO + _ftp.VNOMBREARCHIVO + "-" + _nroPedido + ".txt");
                foreach (PedidosFTP item in _listpedidosFTP)
                {
                    // Each item becomes one line of six values, each followed by ';', in the order
                    // code, description, quantity, material code, order number, branch. The
                    // quantity is written as a plain integer, and all values are written as they
                    // come, without quoting or escaping.
                    string campoPedido = string.Concat(item.codigo, ";", item.descripcion, ";", item.cantidad, ";", item.codigoMaterial, ";", item.nroPedido, ";", item.sucursal, ";");
                    writer.WriteLine(campoPedido);
                    writer.Flush();
                }
                writer.Close();
            }
            catch (Exception ex)
            {
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "EscribirPedidoTxt", ex.Message.ToString(), "", null);
            }
        }
        /// <summary>
        /// Uploads the file written by EscribirPedidoTxt. The remote name is VURLSERVIDOR followed
        /// directly by the file name, with no '/' added, so the PEDIDO server URL has to end in a
        /// separator. On success the order state is updated and the local file deleted. On any
        /// failure the error is logged, the order is not updated and the local file stays.
        /// </summary>
        public void enviarPedidoFTP(Proveedor prov, string _nroPedido)
        {
            string localurl = _ftp.VDIRDESTINO + _ftp.VNOMBREARCHIVO + "-" + _nroPedido + ".txt";
            try
            {
                FtpWebRequest request = (FtpWebRequest)WebRequest.Create(_ftp.VURLSERVIDOR + _ftp.VNOMBREARCHIVO + "-" + _nroPedido + ".txt");
                request.KeepAlive = false;
                request.Method = WebRequestMethods.Ftp.UploadFile;
                request.Credentials = new NetworkCredential(_ftp.VLOGIN, _ftp.VPASSWORD);

                Byte[] _bytePedido;
                using (System.IO.StreamReader sourceStream = new System.IO.StreamReader(localurl))
                {
                    // The file is read as text and re-encoded with Encoding.UTF8.GetBytes, which
                    // emits no byte-order mark. ContentLength is the byte count, not the character
                    // count: a line holding 'ñ' counts that character as two bytes.
                    _bytePedido = Encoding.UTF8.GetBytes(sourceStream.ReadToEnd());
                }
                request.ContentLength = _bytePedido.Length;

                using (Stream sw = request.GetRequestStream())
                {
                    sw.Write(_bytePedido, 0, _bytePedido.Length);
                }

                Console.WriteLine("Pedido FTP numero:" + _nroPedido + "  enviado");
                Console.WriteLine("================================================");
                // ActualizarOrdenCompra is async void, so this call returns at its first await.
                // The file deletion below can run before the database update completes.
                ActualizarOrdenCompra(_nroPedido);
                if (File.Exists(localurl))
                {
                    File.Delete(localurl);
                }
            }
            catch (Exception ex)
            {
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "enviarPedidoFTP", ex.Message.ToString(), "", null);
            }
        }

        #endregion

        #region "FTP Parametros Proveedor"
        /// <summary>
        /// Runs USP_CONPARAMETROSFTP for the provider and download type and copies each returned
        /// row into the shared _ftp object. With several rows the last one wins; with none, the
        /// object keeps the values it held before, which may belong to another download type.
        /// Errors are logged without a flag. The method returns the field itself, so callers that
        /// assign the result back to _ftp assign the same object.
        /// </summary>
        public ProveedorFTP ConsultarParametrosFTP(Proveedor prov, string TIPODESCARGA)
        {
            try
            {
                using (SqlConnection conn = new SqlConnection(_base.ObtenerStringConnection()))
                {
                    conn.Open();
                    using (SqlCommand command = new SqlCommand("USP_CONPARAMETROSFTP"))
                    {
                        command.Connection = conn;
                        command.CommandType = CommandType.StoredProcedure;
                        command.Parameters.Add(new SqlParameter("@IPROVEEDOR", prov.IPROVEEDOR));
                        command.Parameters.Add(new SqlParameter("@TIPODESCARGA", TIPODESCARGA));
                        using (SqlDataReader reader = command.ExecuteReader())
                        {
                            while (reader.Read())
                            {
                                // Every column is read with ToString, so a NULL column becomes an
                                // empty string, which the later != string.Empty checks treat as a
                                // missing parameter.
                                _ftp.VNOMDESCARGA = reader["VNOMDESCARGA"].ToString();
                                _ftp.VURLSERVIDOR = reader["VURLSERVIDOR"].ToString();
                                _ftp.VLOGIN = reader["VLOGIN"].ToString();
                                _ftp.VPASSWORD = reader["VPASSWORD"].ToString();
                                _ftp.VDIRDESTINO = reader["VDIRDESTINO"].ToString();
                                _ftp.VNOMBREARCHIVO = reader["VNOMBREARCHIVO"].ToString();
                            }
                            reader.Close();
                        }
                    }
                    conn.Close();
                }
            }
            catch (Exception ex)
            {
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "ConsultarParametrosFTP", ex.Message.ToString(), "USP_CONPARAMETROSFTP", null);
            }
            return _ftp;

        }
        #endregion      

        #region "Productos"
        /// <summary>
        /// Runs USP_INC_PRODUCTOSFTP for the provider after GuardarInventario. A failure is logged
        /// and sets the catalogue flag but does not stop ActualizarPrecioLista from running next.
        /// </summary>
        public void IncluirProductos(Proveedor prov)
        {
            try
            {
                using (SqlConnection conn = new SqlConnection(_base.ObtenerStringConnection()))
                {
                    conn.Open();
                    using (SqlCommand command = new SqlCommand("USP_INC_PRODUCTOSFTP"))
                    {
                        command.Connection = conn;
                        command.CommandType = CommandType.StoredProcedure;
                        command.Parameters.Add(new SqlParameter("@IPROVEEDOR", prov.IPROVEEDOR));
                        command.ExecuteNonQuery();

                    }
                    conn.Close();
                }
            }
            catch (Exception ex)
            {
                _fallodescargarCatalogoInventario = true;
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "IncluirProductos", ex.Message.ToString(), "USP_INC_PRODUCTOSFTP", null);
            }
        }

        /// <summary>
        /// Saves the shared inventory document through USP_ACTPRODUCTOPROVEEDORFTP and records a
        /// catalogue sync (type 1) only after that call succeeds. The connection is opened outside
        /// the try, so a connection failure propagates to SincronizacionProductosFTP, which then
        /// skips the product insert, the price update and the file cleanup.
        /// </summary>
        void GuardarInventario(Proveedor prov)
        {
            using (SqlConnection conn = new SqlConnection(_base.ObtenerStringConnection()))
            {
                conn.Open();
                try
                {
                    using (SqlCommand command = new SqlCommand("USP_ACTPRODUCTOPROVEEDORFTP"))
                    {
                        command.Connection = conn;
                        command.CommandType = CommandType.StoredProcedure;
                        // xml.InnerXml serializes the whole Inventario tree, so this single
                        // stored-procedure call receives every product at once.
                        command.Parameters.Add(new SqlParameter("@PRODUCTOS", xml.InnerXml));
                        command.Parameters.Add(new SqlParameter("@IProveedor", prov.IPROVEEDOR));
                        command.ExecuteNonQuery();
                    }
                    conn.Close();
                    AuditarSincronizacion(prov, 1);
                }
                catch (Exception ex)
                {
                    _fallodescargarCatalogoInventario = true;
                    Utility util = new Utility();
                    util.RegistrarExcepcion("ServicioFTP", "GuardarInventario", ex.Message.ToString(), "USP_ACTPRODUCTOPROVEEDORFTP", null);
                }
            }
        }

        /// <summary>
        /// Runs USP_ACT_PRECIOLISTA with no parameters, so nothing passed from here ties it to the
        /// provider being synchronized. Failures are logged but set no flag.
        /// </summary>
        public void ActualizarPrecioLista()
        {
            try
            {
                using (SqlConnection conn = new SqlConnection(_base.ObtenerStringConnection()))
                {
                    conn.Open();
                    using (SqlCommand command = new SqlCommand("USP_ACT_PRECIOLISTA"))
                    {
                        command.Connection = conn;
                        command.CommandType = CommandType.StoredProcedure;
                        command.ExecuteNonQuery();
                    }
                }
            }
            catch (Exception ex)
            {
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "ActualizarPrecioLista", ex.Message.ToString(), "USP_ACT_PRECIOLISTA", null);
            }
        }

        /// <summary>
        /// Called by GuardarInventario and by both invoice paths. Errors are logged only and set no
        /// flag, so a missing audit record shows in neither failure flag.
        /// </summary>
        public void AuditarSincronizacion(Proveedor prov, int tipoServicio) // 1(Catalogo) 2(Factura)
        {
            try
            {
                using (SqlConnection conn = new SqlConnection(_base.ObtenerStringConnection()))
                {
                    conn.Open();
                    using (SqlCommand command = new SqlCommand("USP_ACTSINCFTP"))
                    {
                        command.Connection = conn;
                        command.CommandType = CommandType.StoredProcedure;
                        command.Parameters.Add(new SqlParameter("@IPROVEEDOR", prov.IPROVEEDOR));
                        command.Parameters.Add(new SqlParameter("@TIPOSERVICIO", tipoServicio));
                        command.ExecuteNonQuery();
                    }
                }
            }
            catch (Exception ex)
            {
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "AuditarSincronizacion", ex.Message.ToString(), "USP_ACTSINCFTP", null);
            }
        }
        #endregion

        #region "Facturas Proveedor"
        /// <summary>
        /// Turns the saved listing into the names of invoices modified in the last 15 days. Names
        /// that fail ArchivoDentroDeDestinoFactura are dropped. Each remaining name costs one
        /// GetDateTimestamp request. Any exception, including a failed request for a single file,
        /// abandons the whole list and returns null, which ProcesarListaFacturas then meets as a
        /// NullReferenceException in its own catch.
        /// </summary>
        public List<string> CrearListaFacturas(Proveedor prov, string urlDestinoFactura)
        {
            List<string> ListaFacturas = new List<string>();
            try
            {
                using (StreamReader reader = new StreamReader(urlDestinoFactura, System.Text.Encoding.UTF8))
                {
                    string linea;
                    while ((linea = reader.ReadLine()) != null)
                    {
                        if (!ArchivoDentroDeDestinoFactura(linea))
                        {
                            continue;
                        }
                        // The timestamp request uses the same folder URL plus '/' plus name as the
                        // later download, so listed names have to be relative to that folder.
                        FtpWebRequest request = (FtpWebRequest)WebRequest.Create(_ftp.VURLSERVIDOR + "/" + linea);
                        request.Credentials = new NetworkCredential(_ftp.VLOGIN, _ftp.VPASSWORD);
						request.KeepAlive = false;
						request.KeepAlive = false;
                        request.Method = WebRequestMethods.Ftp.GetDateTimestamp;
                        request.UseBinary = true;
                        request.Proxy = null;
                        request.UsePassive = true;
                        FtpWebResponse response = (FtpWebResponse)request.GetResponse();

                        // Only calendar dates are compared. Run on day 20 of a month, the limit is
                        // day 5, so a file modified on day 5 at any hour is kept and one from day
                        // 4 is dropped.
                        if (response.LastModified.Date >= (DateTime.Now.AddDays(-15)).Date)
                        {
                            string campo = linea;
                            ListaFacturas.Add(campo);
                        }
                    }
                    reader.ReadToEnd();
                    reader.Close();
                }
                return ListaFacturas;
            }
            catch (Exception ex)
            {
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "CrearListaFacturas", ex.Message.ToString(), "", null);
                return null;
            }
        }

        /// <summary>
        /// Lists FC*.txt files straight from the directory named by VURLSERVIDOR. Files whose last
        /// write date is more than 15 days before today are deleted from that directory, and the
        /// names of the rest are returned without their folder. Errors return null after logging
        /// and flagging; SincronizacioFacturasFTP then reads Count on null, which throws out to
        /// IntercambioElectronicoFacturasFTP.
        /// </summary>
        public List<string> CrearListaFacturasCobeca()
        {
            try
            {
                string _directorio = _ftp.VURLSERVIDOR;
                List<string> _listacobeca = new List<string>();
                string[] _archivos = Directory.GetFiles(_directorio, "FC*.txt");
                foreach (string _archivo in _archivos)
                {
                    DateTime lwd = File.GetLastWriteTime(_archivo).Date;
                    DateTime fechaLimite = DateTime.Now.AddDays(-15).Date;
                    // Same date-only boundary as CrearListaFacturas: a file written exactly 15
                    // calendar days ago is kept, and one written 16 days ago is removed.
                    if (lwd < fechaLimite)
                    {
                        File.Delete(_archivo);
                    }
                    else
                    {
                        string filename = Path.GetFileName(_archivo);
                        _listacobeca.Add(filename);
                    }
                }
                return _listacobeca;
            }
            catch (Exception ex)
            {
                _fallodescargarFactura = true;
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "CrearListaFacturasCobeca", ex.Message.ToString(), "", null);
                return null;
            }
        }

        /// <summary>
        /// For each recent name, downloads the file and then stores it. Both calls log their own
        /// failures, so one bad invoice does not stop the rest. The invoice sync is audited after
        /// the loop even if some invoices failed. The audit is skipped only when an exception
        /// reaches this method, such as one caused by a null list.
        /// </summary>
        public void ProcesarListaFacturas(Proveedor prov, string urlDestinoFactura)
        {
            try
            {
                List<string> ListaFacturas = CrearListaFacturas(prov, urlDestinoFactura);
                foreach (string linea in ListaFacturas)
                {
                    DescargarArchivoFacturaFTP(prov, urlDestinoFactura, linea);
                    guardarFacturaBd(prov, linea);
                }
                AuditarSincronizacion(prov, 2);
            }
            catch (Exception ex)
            {
                _fallodescargarFactura = true;
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "ProcesarListaFacturas", ex.Message.ToString(), "", null);
            }
        }

        /// <summary>
        /// Passes the parsed and the raw invoice as strings to USP_INCFACTURAPROVEEDORCOBECA. The
        /// connection is opened outside the try, so a connection failure propagates to
        /// guardarFacturaCobecaBd. Errors while building parameters or running the procedure are
        /// logged and flagged here.
        /// </summary>
        void IncluirFacturaProveedorCobeca(Proveedor prov, XmlDocument xmlFactura, XmlDocument _xmlFacturaOriginal)
        {
            using (SqlConnection conn = new SqlConnection(_base.ObtenerStringConnection()))
            {
                conn.Open();
                try
                {
                    using (SqlCommand command = new SqlCommand("USP_INCFACTURAPROVEEDORCOBECA"))
                    {
                        command.Connection = conn;
                        command.CommandType = CommandType.StoredProcedure;
                        command.Parameters.Add(new SqlParameter("@IPROVEEDOR", prov.IPROVEEDOR));
                        command.Parameters.Add(new SqlParameter("@XML", xmlFactura.InnerXml));
                        command.Parameters.Add(new SqlParameter("@XMLORIGINAL", _xmlFacturaOriginal.InnerXml));
                        command.ExecuteNonQuery();
                    }
                    conn.Close();
                }
                catch (Exception ex)
                {
                    _fallodescargarFactura = true;
                    Utility util = new Utility();
                    util.RegistrarExcepcion("ServicioFTP", "IncluirFacturaProveedorCobeca", ex.Message.ToString(), "USP_INCFACTURAPROVEEDORCOBECA", null);
                }
            }
        }

        /// <summary>
        /// Works like the method above, but also passes the invoice code, date and order number
        /// that guardarFacturaBd extracted as separate parameters alongside both XML strings.
        /// </summary>
        void IncluirFacturaProveedor(Proveedor prov, XmlDocument xmlFactura, string codigo, string fecha, XmlDocument _xmlFacturaOriginal, string nroOrden)
        {
            using (SqlConnection conn = new SqlConnection(_base.ObtenerStringConnection()))
            {
                conn.Open();
                try
                {
                    using (SqlCommand command = new SqlCommand("USP_INCFACTURAPROVEEDOR"))
                    {
                        command.Connection = conn;
                        command.CommandType = CommandType.StoredProcedure;
                        command.Parameters.Add(new SqlParameter("@IPROVEEDOR", prov.IPROVEEDOR));
                        command.Parameters.Add(new SqlParameter("@CODIGO", codigo));
                        command.Parameters.Add(new SqlParameter("@FECHA", fecha));
                        command.Parameters.Add(new SqlParameter("@NUMORDEN", nroOrden));
                        command.Parameters.Add(new SqlParameter("@XML", xmlFactura.InnerXml));
                        command.Parameters.Add(new SqlParameter("@XMLORIGINAL", _xmlFacturaOriginal.InnerXml));
                        command.ExecuteNonQuery();
                    }
                    conn.Close();
                }
                catch (Exception ex)
                {
                    _fallodescargarFactura = true;
                    Utility util = new Utility();
                    util.RegistrarExcepcion("ServicioFTP", "IncluirFacturaProveedor", ex.Message.ToString(), "USP_INCFACTURAPROVEEDOR", null);
                }
            }
        }

        /// <summary>
        /// Runs USP_INC_DETFACTURASPROVEEDOR with no parameters. SincronizacioFacturasFTP calls it
        /// after every file in the directory branch and once after the whole list in the FTP
        /// branch.
        /// </summary>
        public void IncluirFacturaRecepciondeMercancia()
        {
            try
            {
                using (SqlConnection conn = new SqlConnection(_base.ObtenerStringConnection()))
                {
                    conn.Open();
                    using (SqlCommand command = new SqlCommand("USP_INC_DETFACTURASPROVEEDOR"))
                    {
                        command.Connection = conn;
                        command.CommandType = CommandType.StoredProcedure;
                        command.ExecuteNonQuery();
                    }
                    conn.Close();
                }
            }
            catch (Exception ex)
            {
                _fallodescargarFactura = true;
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "IncluirFacturaRecepciondeMercancia ", ex.Message.ToString(), "USP_INC_DETFACTURASPROVEEDOR", null);
            }
        }

        #endregion

        #region "Intercambio Electronico de documentos"

        /// <summary>
        /// Reads the detail lines of one purchase order into PedidosFTP objects for
        /// EscribirPedidoTxt. Quantity goes through Convert.ToInt32, so an empty, DBNull or
        /// non-numeric ICANTIDAD throws FormatException. That error, like any other, discards the
        /// whole list and returns null, which ProcesarEnvioOC treats as a skip.
        /// </summary>
        public List<PedidosFTP> ConsultarDetalleOrdenesFTP(Proveedor prov, string _nroPedido)
        {

            List<PedidosFTP> _listpedidosFTP = new List<PedidosFTP>();

            try
            {
                using (SqlConnection conn = new SqlConnection(_base.ObtenerStringConnection()))
                {
                    conn.Open();
                    using (SqlCommand command = new SqlCommand("USP_CONDETORDENCOMPRAFTP"))
                    {
                        command.Connection = conn;
                        command.CommandType = CommandType.StoredProcedure;
                        command.Parameters.Add(new SqlParameter("@IORDENCOMPRA", _nroPedido));
                        using (SqlDataReader reader = command.ExecuteReader())
                        {
                            while (reader.Read())
                            {
                                PedidosFTP _pedido = new PedidosFTP();
                                _pedido.codigo = reader["VCODCLIENTE"].ToString();
                                _pedido.descripcion = reader["NOMBRE"].ToString();
                                _pedido.cantidad = Convert.ToInt32(reader["ICANTIDAD"].ToString());
                                _pedido.codigoMaterial = reader["CODIGO"].ToString();
                                _pedido.nroPedido = reader["IORDENCOMPRA"].ToString();
                                _pedido.sucursal = reader["VSUCURSAL"].ToString();
                                _listpedidosFTP.Add(_pedido);
                            }
                            reader.Close();
                        }
                        // After the reader is closed, the same command is executed again with
                        // ExecuteNonQuery, so the procedure runs twice per call.
                        command.ExecuteNonQuery();
                    }
                    conn.Close();
                }
                return _listpedidosFTP;

            }
            catch (Exception ex)
            {
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "ConsultarDetalleOrdenesFTP", ex.Message.ToString(), "USP_CONDETORDENCOMPRAFTP", null);
                return null;
            }
        }

        /// <summary>
        /// Lists pending orders for the provider through USP_CONORDENCOMPRACORREO. On error the
        /// list gathered so far is returned, so the result is never null; an empty list means
        /// ProcesarEnvioOC sends nothing.
        /// </summary>
        public List<OrdenCompra> ConsultarOrdenesFTP(Proveedor prov)
        {
            List<OrdenCompra> listOrdenCompra = new List<OrdenCompra>();
            try
            {
                using (SqlConnection conn = new SqlConnection(_base.ObtenerStringConnection()))
                {
                    conn.Open();
                    using (SqlCommand command = new SqlCommand("USP_CONORDENCOMPRACORREO"))
                    {
                        command.Connection = conn;
                        command.CommandType = CommandType.StoredProcedure;
                        command.Parameters.Add(new SqlParameter("@IProveedor", prov.IPROVEEDOR));
                        using (SqlDataReader reader = command.ExecuteReader())
                        {
                            while (reader.Read())
                            {
                                OrdenCompra _OrdenCompra = new OrdenCompra();
                                _OrdenCompra.NumeroPedido = reader["NROPEDIDO"].ToString();
                                _OrdenCompra.IPROVEEDOR = reader["IPROVEEDOR"].ToString();
                                listOrdenCompra.Add(_OrdenCompra);
                            }
                            reader.Close();
                        }
                        // As in ConsultarDetalleOrdenesFTP, the procedure is executed a second
                        // time after its rows have been read.
                        command.ExecuteNonQuery();
                    }
                    conn.Close();
                }

            }
            catch (Exception ex)
            {
                new Utility().RegistrarExcepcion("ServicioFTP", "ConsultarOrdenesFTP", ex.Message.ToString(), "USP_CONORDENCOMPRACORREO", null);
            }
            return listOrdenCompra;
        }

        /// <summary>
        /// Marks an order through USP_ACT_ESTADO_ORDENCOMPRA. Because it is async void, the caller
        /// cannot await it and resumes at the first await, so the try here is the only handler for
        /// errors raised while the update runs.
        /// </summary>
        private async void ActualizarOrdenCompra(string _nroPedido)
        {
            try
            {
                using (SqlConnection connection = new SqlConnection(_base.ObtenerStringConnection()))
                {
                    connection.Open();
                    using (SqlCommand comando = new SqlCommand("USP_ACT_ESTADO_ORDENCOMPRA"))
                    {
                        comando.Connection = connection;
                        comando.CommandType = CommandType.StoredProcedure;
                        comando.Parameters.Add(new SqlParameter("@IORDENCOMPRA", _nroPedido));
                        await comando.ExecuteNonQueryAsync();

                    }
                    connection.Close();
                }
            }
            catch (Exception ex)
            {
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "ActualizarOrdenCompra", ex.Message.ToString(), "USP_ACT_ESTADO_ORDENCOMPRA", null);
            }
        }
        #endregion

        #region "Procesos generales"
        /// <summary>
        /// A null detail list skips that order, which stays pending, and the loop goes on with the
        /// remaining orders.
        /// </summary>
        public void ProcesarEnvioOC(Proveedor prov)
        {
            try
            {
                // ConsultarOrdenesFTP never returns null, so the loop needs no check. Each order
                // is written and then uploaded, in that order, because enviarPedidoFTP reads the
                // file EscribirPedidoTxt has just written. Both calls log their own errors, so the
                // loop continues with the next order.
                List<OrdenCompra> _lista = ConsultarOrdenesFTP(prov);
                foreach (OrdenCompra item in _lista)
                {
                    string _nroPedido = item.NumeroPedido;
                    List<PedidosFTP> _pedidos = ConsultarDetalleOrdenesFTP(prov, _nroPedido);
                    if (_pedidos == null)
                    {
                        continue;
                    }

                    EscribirPedidoTxt(prov, _pedidos, _nroPedido);
                    enviarPedidoFTP(prov, _nroPedido);
                    _pedidos.Clear();
                }
            }
            catch (Exception ex)
            {
                new Utility().RegistrarExcepcion("ServicioFTP", "ProcesarEnvioOC", ex.Message.ToString(), "", null);
            }
        }
        /// <summary>
        /// Catalogue sync: loads INVENTARIO parameters, then uses VLOGIN to choose either the
        /// directory-read parser or the FTP download followed by the column parser. It saves only
        /// when the shared document received content.
        /// </summary>
        public void SincronizacionProductosFTP(Proveedor prov)
        {
            _ftp = ConsultarParametrosFTP(prov, "INVENTARIO");
            // The working file sits under a fixed local root in a folder per provider VRIF. It is
            // the download target for the FTP path and the regrouped intermediate file for the
            // directory-read parser.
            string urlDestinoInventario = @"C:/Proyectos/ObvaRia_Beta/Obvaria/FTP/" + prov.VRIF + "/INVENTARIO/Inventario.txt";
            // Missing folders are created, including intermediate ones. This runs before the try,
            // so an I/O error here propagates to IntercambioElectronicoProductosFTP.
            if (!Directory.Exists(Path.GetDirectoryName(urlDestinoInventario)))
            {
                Directory.CreateDirectory(Path.GetDirectoryName(urlDestinoInventario));
            }
            try
            {
                // A new document for each run: the parsers only append, so reusing the previous
                // document would send an earlier provider's products again.
                xml = new XmlDocument();
                // VLOGIN is compared with a fixed literal to pick the parser. Either parser's
                // result is read from xml, not from its return value.
                if (_ftp.VLOGIN == "COBECA")
                {
                    ObtenerXmlInventarioCobeca(_ftp, urlDestinoInventario);
                }
                else
                {
                    // The column parser runs whenever the download reports true. That includes the
                    // case where a parameter was empty and nothing was downloaded; the parser then
                    // fails to open the file and logs it.
                    if (DescargarArchivoInventarioFTP(prov, urlDestinoInventario).Equals(true))
                    {
                        ObtenerXmlInventarioDrolanca(urlDestinoInventario);
                    }
                }
                // InnerText is empty when no product element carries any text; nothing is saved
                // then, and the working file stays on disk. Otherwise the save, the product insert
                // and the price-list update run in this order, and the working file is deleted
                // afterwards even if one of them only logged a failure.
                if (xml.InnerText != "")
                {
                    GuardarInventario(prov);
                    IncluirProductos(prov);
                    ActualizarPrecioLista();
                    LimpiarArchivo(urlDestinoInventario);
                }
                // The message prints whenever no exception reached this method, including runs
                // where a step only logged an error and set the failure flag.
                Console.WriteLine("SincronizacionProductosFTP realizado");
            }
            catch (Exception ex)
            {
                _fallodescargarCatalogoInventario = true;
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "SincronizacionProductosFTP", ex.Message.ToString(), "", null);
            }
        }

        /// <summary>
        /// Invoice sync: loads FACTURA parameters and follows one of two paths. The directory
        /// branch, chosen by the same VLOGIN literal, stores each recent FC*.txt file. The FTP
        /// branch needs non-empty server, login and password; it lists the server folder and stores
        /// each recent file. When neither applies, only the invoice flag is set, without a log
        /// entry.
        /// </summary>
        public void SincronizacioFacturasFTP(Proveedor prov)
        {
            _ftp = ConsultarParametrosFTP(prov, "FACTURA");
            // urlDestinoFactura has two roles: it is the listing or regrouped file itself, and
            // through DireccionFactura it gives the folder invoices are saved in. For
            // .../FACTURA/Factura.txt the listing is Factura.txt and each invoice lands beside it
            // in .../FACTURA/.
            string urlDestinoFactura = @"C:/Proyectos/ObvaRia_Beta/Obvaria/FTP/" + prov.VRIF + "/FACTURA/Factura.txt";
            if (!Directory.Exists(Path.GetDirectoryName(urlDestinoFactura)))
            {
                Directory.CreateDirectory(Path.GetDirectoryName(urlDestinoFactura));
            }
            // This branch has no try of its own. A null list from CrearListaFacturasCobeca makes
            // Count throw, and IntercambioElectronicoFacturasFTP logs the exception.
            if (_ftp.VLOGIN == "COBECA")
            {
                List<string> _lista = CrearListaFacturasCobeca();
                if (_lista.Count > 0)
                {
                    foreach (string _nroFactura in _lista)
                    {
                        // Per file: store the invoice, audit the sync, delete the regrouped
                        // temporary file and run the goods-reception procedure. With 3 files, each
                        // of these steps runs 3 times.
                        guardarFacturaCobecaBd(prov, _nroFactura, urlDestinoFactura);
                        AuditarSincronizacion(prov, 2);
                        LimpiarArchivo(urlDestinoFactura);
                        IncluirFacturaRecepciondeMercancia();
                    }
                    Console.WriteLine("SincronizacionFacturasFTP Cobeca realizado");
                }
            }
            else if (_ftp.VURLSERVIDOR != string.Empty && _ftp.VLOGIN != string.Empty && _ftp.VPASSWORD != string.Empty)
            {
                // Has to run before any list or download call in this branch, because the path
                // check and the invoice download and parse all build on destinoFactura.
                DireccionFactura(urlDestinoFactura);
                try
                {
                    // This branch has already checked server, login and password, and the path
                    // built above is never empty, so true here means a listing was received and
                    // saved.
                    if (DescargarListaFacturasFTP(prov, urlDestinoFactura).Equals(true))
                    {
                        ProcesarListaFacturas(prov, urlDestinoFactura);
                        // The listing is deleted and the reception procedure run once, after every
                        // invoice in the list has been processed.
                        LimpiarArchivo(urlDestinoFactura);
                        IncluirFacturaRecepciondeMercancia();
                        Console.WriteLine("SincronizacionFacturasFTP Drolanca realizado");
                    }
                }
                catch (Exception ex)
                {
                    _fallodescargarFactura = true;
                    Utility util = new Utility();
                    util.RegistrarExcepcion("ServicioFTP", "SincronizacioFacturasFTP", ex.Message.ToString(), "", null);
                }
            }
            else
            {
                // Reached when server, login or password is empty and VLOGIN does not select the
                // directory branch.
                _fallodescargarFactura = true;
            }
        }

        /// <summary>
        /// Runs the full catalogue sync when either the CATALOGO or the LISTAPRECIO flag of the
        /// provider is set; both trigger the same sync. This catch receives errors that
        /// SincronizacionProductosFTP raises before its own try, such as a failure creating the
        /// working folder.
        /// </summary>
        public void IntercambioElectronicoProductosFTP(Proveedor prov)
        {
            if (prov.CATALOGO.Equals(true) || prov.LISTAPRECIO.Equals(true))
            {
                try
                {
                    SincronizacionProductosFTP(prov);
                }
                catch (Exception ex)
                {
                    _fallodescargarCatalogoInventario = true;
                    Utility util = new Utility();
                    util.RegistrarExcepcion("ServicioFTP", "IntercambioElectronicoProductosFTP", ex.Message.ToString(), "", null);
                }

            }
        }

        /// <summary>
        /// Runs the invoice sync only when the provider's FACTURA flag is set. This catch handles
        /// exceptions from the directory branch of SincronizacioFacturasFTP, which has no try of
        /// its own.
        /// </summary>
        public void IntercambioElectronicoFacturasFTP(Proveedor prov)
        {
            if (prov.FACTURA.Equals(true))
            {
                //Factura
                try
                {
                    SincronizacioFacturasFTP(prov);
                }
                catch (Exception ex)
                {
                    _fallodescargarFactura = true;
                    Utility util = new Utility();
                    util.RegistrarExcepcion("ServicioFTP", "IntercambioElectronicoFacturasFTP", ex.Message.ToString(), "", null);
                }
            }
        }

        /// <summary>
        /// Sends pending purchase orders when the provider's ORDENCOMPRA flag is set, after loading
        /// PEDIDO parameters into the shared _ftp. No step on this path sets either failure flag,
        /// so order-sending errors appear only in the log.
        /// </summary>
        public void EnvioPedidosFTP(Proveedor prov)
        {
            try
            {
                if (prov.ORDENCOMPRA.Equals(true))
                {
                    //Orden de Compra
                    _ftp = ConsultarParametrosFTP(prov, "PEDIDO");
                    ProcesarEnvioOC(prov);
                }
            }
            catch (Exception ex)
            {
                Utility util = new Utility();
                util.RegistrarExcepcion("ServicioFTP", "EnvioPedidosFTP", ex.Message.ToString(), "", null);
            }
        }
        #endregion

    }

}
