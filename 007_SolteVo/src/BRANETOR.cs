/*
 * Builds a purchase request for a card terminal, sends it over TCP and turns the reply into a
 * ResultPos with a code, a message, a reference number and a card number. BTLV entries are
 * assembled into a nested request that is handed to SetTextRequest, while the frame actually
 * written to the socket comes from a literal string with the amount spliced in. The reply is read
 * as a four-digit length header plus body. Any exception ends the call with its message in Mass.
 */
using System;
using System.Linq;
using System.Text;
using Intek.PcPosLibrary;
using System.Net.Sockets;



namespace SolteVo
{
    public class BRANETOR
    {
        /// <summary>
        /// Static, so one value is shared by every instance; each call resets it to empty.
        /// </summary>
        public static string ResultPOS;
        private void SetTextRequest(string text)
        {
        }
        public ResultPos StartCommunicate(string TransactionValue, string IP, int Port)
        {
            ResultPOS = "";
            ResultPos res = new ResultPos();
            TcpClient tcpc = null;
            System.Net.Sockets.NetworkStream stream = null;
            string strRequest = TransactionValue.ToString();
            // Collects tagged entries; the pieces are serialized and nested further below.
            var inputFields = new BTLV();

            inputFields.AddEntry("PR", "000000");
            inputFields.AddEntry("AM", strRequest);
            inputFields.AddEntry("CU", "364");

            inputFields.AddEntry("R1", "test");
            inputFields.AddEntry("R2", "test2");

            inputFields.AddEntry("T1", "title1");
            inputFields.AddEntry("T2", "title2");

            inputFields.AddEntry("SV", "");
            inputFields.AddEntry("SG", "");

            inputFields.AddEntry("AD", "");
            inputFields.AddEntry("PD", "1");

           string additionalIndexes = "1=500\n2=500";
           string additionalValues ="تت=23\nبب=27\nکک=28";

            //additional data fields: indexes
            if (!string.IsNullOrEmpty(additionalIndexes))
            {
                // CRLF is turned into LF before splitting, so either line ending works; a line
                // without exactly one '=' is skipped.
                string line = additionalIndexes.Replace("\r\n", "\n");
                var lines = line.Split('\n');
                foreach (var item in lines)
                {
                    var field = new BTLV();
                    var kv = item.Split('=');
                    if (kv.Length != 2)
                        continue;

                    field.AddEntry("AC", kv[0]);
                    field.AddEntry("AM", kv[1]);

                    // Each pair is serialized as its own BTLV and stored as text under ST.
                    inputFields.AddEntry("ST", field.ToString());
                }
            }

            //additional data fields: values
            if (!string.IsNullOrEmpty(additionalIndexes))
            {
                string lin = additionalValues.Replace("\r\n", "\n");
                var lines = lin.Split('\n');
                foreach (var item in lines)
                {
                    var field = new BTLV();
                    var kv = item.Split('=');
                    if (kv.Length != 2)
                        continue;

                    field.AddEntry("KY", kv[0]);
                    field.AddEntry("VL", kv[1]);

                    // Each key-value pair is added twice, once under AV and once under PV.
                    inputFields.AddEntry("AV", field.ToString());
                    inputFields.AddEntry("PV", field.ToString());

                }
            }


            // The whole set is serialized and then wrapped as the single RQ entry of a fresh BTLV.
            var subsetMessage = inputFields.ToString();
            inputFields = new BTLV();
            inputFields.AddEntry("RQ", subsetMessage);
            SetTextRequest(inputFields.ToString());


            try
            {
                // Pads the amount's length to three digits: "5000" gives "4", then "04" because 4
                // < 100, then "004" because 4 < 10; length 12 gives "012".
                string amountLength = strRequest.Length.ToString();
                if (Convert.ToInt32(amountLength) < 100)
                    amountLength = "0" + amountLength;
                if (Convert.ToInt32(amountLength) < 10)
                    amountLength = "0" + amountLength;
                // Adds the amount's length beyond four characters to a base of 249, so amount
                // "50000" gives 250.
                int requestLength = 249 + (strRequest.Length - 4);
                string request = "PR006000000AM" + amountLength + strRequest+  "CU003364R1005AsterR2005AsterT1009NovaShopsT2009NovaShopsSV000SG000AD000PD0011ST014AC0011AM003500ST014AC0012AM003500AV014KY002تتVL00223PV014KY002تتVL00223AV014KY002ببVL00227PV014KY002ببVL00227AV014KY002ککVL00228PV014KY002ککVL00228";
                string requestEntry = "RQ" + requestLength.ToString() + request;
                // Prefixes the four-digit, zero-padded length of the entry, so 254 characters give
                // "0254", and encodes with windows-1256 so Arabic-script characters take one byte
                // each.
                byte[] frame = Encoding.GetEncoding("windows-1256").GetBytes(requestEntry.Length.ToString().PadLeft(4, '0') + requestEntry);
             
                // ASCII decoding for the log line shows any byte above 127 as '?'.
                string frameText = System.Text.Encoding.ASCII.GetString(frame);
                tcpc = new System.Net.Sockets.TcpClient(IP, Port);
                stream = tcpc.GetStream();
                
                Console.WriteLine("Sending : " + frameText);
                stream.Write(frame, 0, frame.Length);

                // Starts at four bytes to hold only the length header.
                byte[] bytes = new byte[4];
                // The reply is its length as four digits, then that many bytes; reads go on until
                // both are in, however the reply is split.
                int received = 0;
                while (received < bytes.Length)
                {
                    int count = stream.Read(bytes, received, bytes.Length - received);
                    if (count == 0)
                        break;
                    received += count;
                    // Once the header is in, the buffer grows to 4 plus the declared length, so
                    // the loop goes on to read the body; "0150" gives 154 bytes.
                    if (received == 4)
                        Array.Resize(ref bytes, 4 + Convert.ToInt32(Encoding.ASCII.GetString(bytes, 0, 4)));
                }
                
                // Covers the whole buffer, header included, and is searched below for the RN and
                // PN fields.
                string resultpos = System.Text.Encoding.ASCII.GetString(bytes);

                Boolean success = false;
                string response = new BTLV().ParsPosResp(bytes, received, out success);
                // The out value from ParsPosResp is replaced by whether the parsed text holds this
                // marker.
                if(response.Contains(" پاسخ تراکنش : 00"))
                    success = true;
                else
                    success = false;
                if (success)
                {
                    response = "موفق";
                    res.Code = 0;
                    res.Mass = "";


                }
                else
                {
                    // The first line, without "RS->", must be a number; if it is not, Convert
                    // throws and only Mass is set by the outer catch.
                    response = response.Split("\n".ToCharArray())[0];
                    response = response.Replace("RS->", "");
                    res.Code = Convert.ToInt32(response);
                    res.Mass = "تراکنش ناموفق کد خظای کارتخوان : " + response;


                }

                try
                {
                    // Each field is its tag, a three-digit length and then the value, so
                    // "RN006123456" gives "123456"; a parse failure is swallowed, and RefNo and
                    // buyerCardNo are left unset.
                    int len = Convert.ToInt32(resultpos.Substring(resultpos.IndexOf("RN") + 2, 3));
                    string refno = resultpos.Substring(resultpos.IndexOf("RN") + 2 + 3, len);
                    int panLength = Convert.ToInt32(resultpos.Substring(resultpos.IndexOf("PN") + 2, 3));
                    string pan = resultpos.Substring(resultpos.IndexOf("PN") + 2 + 3, panLength);

                    res.RefNo = refno;
                    res.buyerCardNo = pan;
                }
                catch
                {
                }
                tcpc.Close();
                return res;

            }
            catch (Exception exc)
            {
                res.Mass = exc.Message;
                return res;

            }
        }
    }
}
