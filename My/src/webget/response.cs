/*
 * Fetches a URL over HTTP and keeps the response body, status code and status text for reading
 * through properties. Setting URL runs the request at once and synchronously, so AUTO must be set
 * beforehand for its redirect choice to apply.
 */
using System;
using System.Net;

namespace webget
{
    public class response
    {
        private string strURL;
        private string strRET;
        private string strSTS;
        private bool bolATO;
        /// <summary>
        /// Holds the numeric HTTP status, or -1 after a failed request; STATUS casts it unchecked,
        /// so -1 comes out as a value with no named member.
        /// </summary>
        private int intSTS;

        public response()
        {
            strURL = "";
            strRET = "";
            strSTS = "";
            // Redirects are followed unless AUTO is set to false.
            bolATO = true;
        }

        public string URL
        {
            set
            {
                strURL = value;
                Request();
            }
        }
        public bool AUTO
        {
            set
            {
                bolATO = value;
            }
        }
        public HttpStatusCode STATUS
        {
            get
            {
                return (HttpStatusCode)intSTS;
            }
        }
        public string MESSAGE
        {
            get
            {
                return strSTS;
            }
        }
        public string DATA
        {
            get
            {
                return strRET;
            }
        }

        private void Request()
        {
            if (!My.MyProject.Computer.Network.IsAvailable)
            {
                // DATA keeps whatever an earlier request stored, since this path does not clear
                // it.
                intSTS = -1;
                strSTS = "ネットワークに接続されていません";
                return;
            }

            try
            {
                System.Net.HttpWebRequest HttpWReq =
                    (System.Net.HttpWebRequest)
                    System.Net.WebRequest.Create(strURL);

                //Expect: 100-continueヘッダを無効にする
                HttpWReq.ServicePoint.Expect100Continue = false;
                //ユーザーエージェントを指定する
                HttpWReq.UserAgent = "Mozilla/4.0";
                //自動的にリダイレクトするかを指定する
                HttpWReq.AllowAutoRedirect = bolATO;

                //サーバーからの応答を受信するためのHttpWebResponseを取得
                System.Net.HttpWebResponse HttpWResp =
                    (System.Net.HttpWebResponse)HttpWReq.GetResponse();
                // GetResponse throws for error statuses such as 404, so those reach the catch
                // below and are recorded as -1 rather than as their code.
                try
                {
                    //応答データを受信するためのStreamを取得
                    System.IO.Stream ResStrm = HttpWResp.GetResponseStream();

                    //受信して保持する
                    System.IO.StreamReader sr =
                        new System.IO.StreamReader(ResStrm);
                    strRET = sr.ReadToEnd();
                    intSTS = (int)HttpWResp.StatusCode;
                    strSTS = HttpWResp.StatusDescription;
                }
                finally
                {
                    // Closing the response releases the connection even when reading the body
                    // throws.
                    HttpWResp.Close();
                }
            }
            catch (Exception e)
            {
                intSTS = -1;
                strSTS = e.Message;
                strRET = "";
            }

        }

        /// <summary>
        /// Percent-escapes a value for use inside a URL, for example "a b&amp;c" becomes
        /// "a%20b%26c".
        /// </summary>
        public string Encode(string strWRD)
        {
            return System.Uri.EscapeDataString(strWRD);
        }

    }
}
