// Stand-in for a supplier's web service, the one 026_Logica's ServicioWeb calls: a small HTTP
// server on 127.0.0.1. It gives a token to the login it was started with, keeps each order posted
// to it as a JSON file, and answers the other requests with the JSON files put in its folder
// (GET Inventario/Catalogo answers <folder>/Inventario/Catalogo.json).
// Usage: ServicioWebProveedor.exe [port (8085)] [folder (.)] [user] [password]
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Threading;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;

namespace ServicioWebProveedor
{
    public sealed class Servidor : IDisposable
    {
        private readonly HttpListener _listener = new HttpListener();
        private readonly HashSet<string> _tokens = new HashSet<string>();
        private readonly string _carpeta, _usuario, _clave;

        public Servidor(int puerto, string carpeta, string usuario, string clave)
        {
            _carpeta = carpeta;
            _usuario = usuario;
            _clave = clave;
            _listener.Prefixes.Add("http://127.0.0.1:" + puerto + "/");
            _listener.Start();
            new Thread(Atender) { IsBackground = true }.Start();
        }

        private static int Main(string[] args)
        {
            int puerto = args.Length > 0 ? int.Parse(args[0]) : 8085;
            using (new Servidor(puerto, args.Length > 1 ? args[1] : ".", args.Length > 2 ? args[2] : "", args.Length > 3 ? args[3] : ""))
            {
                Console.WriteLine("Supplier web service stand-in on http://127.0.0.1:{0}/", puerto);
                Thread.Sleep(Timeout.Infinite);
            }
            return 0;
        }

        private void Atender()
        {
            while (_listener.IsListening)
            {
                HttpListenerContext contexto;
                try { contexto = _listener.GetContext(); }
                catch (Exception) { return; }
                try { Responder(contexto); }
                catch (Exception ex) { Escribir(contexto.Response, 500, new { Mensaje = ex.Message }); }
            }
        }

        private void Responder(HttpListenerContext contexto)
        {
            HttpListenerRequest pedido = contexto.Request;
            string ruta = pedido.Url.AbsolutePath.Trim('/');
            string cuerpo;
            using (var lector = new StreamReader(pedido.InputStream, Encoding.UTF8)) cuerpo = lector.ReadToEnd();

            if (pedido.HttpMethod == "POST" && ruta == "Seguridad/Autenticacion")
            {
                JObject login = JObject.Parse(cuerpo);
                if ((string)login["Usuario"] != _usuario || (string)login["Clave"] != _clave)
                {
                    Escribir(contexto.Response, 401, new { Mensaje = "Usuario o clave invalidos" });
                    return;
                }
                string token = Guid.NewGuid().ToString("N");
                lock (_tokens) _tokens.Add(token);
                Escribir(contexto.Response, 200, new { Token = token });
                return;
            }

            string autorizacion = pedido.Headers["Authorization"] ?? "";
            bool valido;
            lock (_tokens) valido = autorizacion.StartsWith("Bearer ") && _tokens.Contains(autorizacion.Substring(7));
            if (!valido)
            {
                Escribir(contexto.Response, 401, new { Mensaje = "Token invalido" });
                return;
            }

            if (pedido.HttpMethod == "POST" && ruta == "Venta/Pedido")
            {
                JObject orden = JObject.Parse(cuerpo);
                string numero = (string)orden["NumeroPedido"];
                JArray detalles = orden["Detalles"] as JArray;
                if (string.IsNullOrEmpty(numero) || detalles == null || detalles.Count == 0
                    || detalles.Any(d => string.IsNullOrEmpty((string)d["CodigoProducto"]) || (int)d["Cantidad"] <= 0))
                {
                    Escribir(contexto.Response, 400, new { Mensaje = "Pedido incompleto" });
                    return;
                }
                string carpeta = Path.Combine(_carpeta, "Venta", "Pedido");
                Directory.CreateDirectory(carpeta);
                File.WriteAllText(Path.Combine(carpeta, numero + ".json"), orden.ToString());
                Escribir(contexto.Response, 200, new { NumeroPedido = numero, Estatus = "RECIBIDO" });
                return;
            }

            string archivo = Path.Combine(_carpeta, ruta + ".json");
            if (pedido.HttpMethod == "GET" && File.Exists(archivo))
            {
                Escribir(contexto.Response, 200, JToken.Parse(File.ReadAllText(archivo)));
                return;
            }
            Escribir(contexto.Response, 404, new { Mensaje = "No existe " + ruta });
        }

        private static void Escribir(HttpListenerResponse respuesta, int estado, object valor)
        {
            byte[] datos = Encoding.UTF8.GetBytes(JsonConvert.SerializeObject(valor));
            respuesta.StatusCode = estado;
            respuesta.ContentType = "application/json; charset=utf-8";
            respuesta.ContentLength64 = datos.Length;
            respuesta.OutputStream.Write(datos, 0, datos.Length);
            respuesta.Close();
        }

        public void Dispose()
        {
            _listener.Close();
        }
    }
}
