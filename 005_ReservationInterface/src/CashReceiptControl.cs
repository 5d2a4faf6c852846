/*
 * Validates the whole payment document once, then imports each CashReceipt element separately.
 * Each element gets a fresh dataset and model, has its own XML parsed into that dataset, and is
 * saved through a "savecashreceipt" command on the model, with a success or error entry logged. An
 * exception inside one element is caught and logged with that element's row, so the loop goes on
 * to the next payment.
 */
using System;
using System.Collections;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Xml;
using CaltaVik;

namespace ReservationInterface
{
    /// <summary>
    /// Imports the web site's payment document: each CashReceipt is saved on its own, and a payment
    /// that fails is logged while the next one goes on.
    /// </summary>
    public class CashReceiptControl : AbstractControl
    {
        private string _xml;
        private SqlConnection _conn;
        private EventLog _elog;

        public CashReceiptControl(string xml, SqlConnection conn, EventLog elog)
            : base(null)
        {
            _xml = xml;
            _conn = conn;
            _elog = elog;
        }

        public void Import()
        {
            // This runs outside the try, so anything thrown here leaves Import before any payment
            // is saved.
            new CashRecXmlValidator().ValidateXml(_xml);

            XmlDocument xmldoc = new XmlDocument();
            xmldoc.LoadXml(_xml);

            foreach (XmlNode cashrecnode in xmldoc.DocumentElement.GetElementsByTagName("CashReceipt"))
            {
                // Created before the try so the catch can still read whatever row the parser
                // managed to add.
                CashReceiptDS cashrecds = new CashReceiptDS();
                try
                {
                    CashReceiptModel model = new CashReceiptModel(_conn, cashrecds);
                    model.Init();
                    new CashRecXmlParser(cashrecds).ParseXml(cashrecnode.OuterXml);

                    Hashtable commandparams = new Hashtable();
                    commandparams.Add("command", "savecashreceipt");
                    model.DoCommand(this, commandparams);

                    CashRecLogger.Log(ReservationInterfaceEventType.CashReceiptImportSuccess, cashrecds.istCashReceipt.Rows[0], null, _elog);
                }
                catch (Exception e)
                {
                    CashRecLogger.Log(ReservationInterfaceEventType.CashReceiptImportError,
                        cashrecds.istCashReceipt.Rows.Count > 0 ? cashrecds.istCashReceipt.Rows[0] : null, e.ToString(), _elog);
                }
            }
        }
    }
}
