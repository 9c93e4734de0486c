/*
 * Writes error entries to a log file whose folder and name come from the LogDirectory and
 * LogArchive app settings. Building a Utility makes sure the folder and file exist. If the file is
 * over a size limit, the constructor renames it with a timestamp suffix and starts a new empty
 * one. RegistrarExcepcion then puts each entry at the top of the file, above all earlier ones.
 */
using System;
using System.Collections.Generic;
using System.Configuration;
using System.IO;

namespace Logica
{
    public class Utility
    {
        #region Miembros de la clase

        /// <summary>
        /// Both settings are read when the object is created; if either key is missing, ToString on
        /// the null value throws before the constructor body runs.
        /// </summary>
        private string DirectorioLog = ConfigurationManager.AppSettings["LogDirectory"].ToString();
        private string ArchivoLog = ConfigurationManager.AppSettings["LogDirectory"].ToString() + "/" + ConfigurationManager.AppSettings["LogArchive"].ToString();

        #endregion

        #region Constructor de la clase

        public Utility()
        {
            GestionarDirectorio();
        }

        #endregion

        #region Métodos de la clase

        private void CrearDirectorio()
        {
            if (!Directory.Exists(DirectorioLog))
            {
                Directory.CreateDirectory(DirectorioLog);
            }
        }

        private void CrearArchivo()
        {
            if (!File.Exists(ArchivoLog))
            {
                // Crear el archivo en el caso de que no exista
                FileStream fs = File.Create(ArchivoLog);
                fs.Close();
            }
        }

        private void GestionarDirectorio()
        {
            // Creamos el directorio si no existe
            // en el caso de que exista lo obviamos
            CrearDirectorio();
            CrearArchivo();
            // Comprobamos el tamaño del archivo de Log para saber si hay
            // que reinicializarlo o cerrarlo y crear uno nuevo
            FileInfo Fi = new FileInfo(ArchivoLog);
            // Size is checked only here, at construction, so a long-lived instance can let the
            // file grow past the limit. A file of exactly 10485760 bytes is kept; one byte more is
            // renamed with a zero-padded day, month, four-digit year, hour, minute and second
            // suffix, and an empty file replaces it.
            if (Fi.Length > 10485760)
            {
                // es superior al tamaño determinado por tanto 
                // lo cerramos y creamos uno nuevo
                Fi.MoveTo(ArchivoLog + "_" + DateTime.Now.Day.ToString("D2") + DateTime.Now.Month.ToString("D2") + DateTime.Now.Year.ToString("D4") + DateTime.Now.Hour.ToString("D2") + DateTime.Now.Minute.ToString("D2") + DateTime.Now.Second.ToString("D2"));
                CrearArchivo();
            }
        }


        public void RegistrarExcepcion(string sClase, string sMetodo, string sMensaje, string sNombreProcedimiento = "", Dictionary<string, Object> sParametros = null)
        {
            // Any error while reading or writing is swallowed by the empty catch, so a logging
            // failure does not reach the caller.
            try
            {
                string sContenido;
                // The whole file is read first because the writer below opens it with append set
                // to false, truncating it. The old text is written back after the new entry, so
                // the newest entry always ends up on top.
                using (StreamReader objSr = new StreamReader(ArchivoLog))
                {
                    sContenido = objSr.ReadToEnd();
                }

                using (StreamWriter objSw = new StreamWriter(ArchivoLog, false))
                {
                    objSw.WriteLine("Fecha     = " + DateTime.Now);
                    objSw.WriteLine("Clase     = " + sClase);
                    objSw.WriteLine("Metodo    = " + sMetodo);
                    // Procedure and parameter lines appear only when a procedure name is given, so
                    // parameters passed without one are dropped. Each pair is written as key,
                    // colon, value and a trailing space.
                    if (sNombreProcedimiento != "")
                    {
                        string _Param = "";
                        if (sParametros != null)
                        {
                            foreach (var oParam in sParametros)
                            {
                                _Param += oParam.Key + ": " + oParam.Value + " ";
                            }
                        }
                        objSw.WriteLine("Procedimiento = " + sNombreProcedimiento);
                        objSw.WriteLine("Parametros = " + _Param);
                    }
                    objSw.WriteLine("ERROR     = " + sMensaje);
                    objSw.WriteLine("===========================================================================================================================");
                    objSw.WriteLine(sContenido);
                }
            }
            catch
            {

            }
        }

        #endregion

    }
}
