/*
 * Signs a user in to OneDrive over HTTPS, fetches the user's profile and picture, and uploads or
 * downloads one file in the root or in one named top-level folder. Each public operation records
 * itself in Work, stores its file and folder in Cesta and Slozka, sets IsBusy, and starts an
 * asynchronous WebClient request. The completion handler of that request starts the next one, so
 * an operation runs as a chain of callbacks that ends in a success event or in TaskFailed. With no
 * access token, or after a failed API request, the chain first goes through RefreshToken. A newly
 * received token then replays the operation named in Work. All callbacks share these fields, so
 * one instance carries one operation at a time.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Text;
using System.Web;
using System.Windows;
using System.Windows.Media;
using System.Windows.Media.Imaging;
using System.Net;
using System.Web.Script.Serialization;

namespace KalendarWpf
{
    /// <summary>
    /// Keeps the access token in a field and reads and writes the refresh token through
    /// Application.myGlobal.drSet rather than a field of its own.
    /// </summary>
    class clsOneDrive
    {
        #region Public EventHandlers

        /// <summary>
        /// Raised after a token exchange succeeds and before the pending operation is replayed.
        /// </summary>
        public delegate void TokenReceivedEventHandler(clsToken TokenData);
        /// <summary>
        /// Receives the profile parsed from the me endpoint.
        /// </summary>
        public delegate void UserReceivedEventHandler(clsUser User);
        /// <summary>
        /// Receives Cesta, the local path the downloaded file was written to.
        /// </summary>
        public delegate void FileDownloadedEventHandler(string Filename);
        /// <summary>
        /// Receives the id, name and source parsed from the upload reply.
        /// </summary>
        public delegate void FileUploadedEventHandler(clsID FileData);

        /// <summary>
        /// FileExist is set true by a failed token request and by a matching file entry, and set
        /// false by each listing entry that CheckData checks.
        /// </summary>
        public delegate void TaskFailedEventHandler(Task Work, bool FileExist);
        #endregion

        #region public declarations
        /// <summary>
        /// Names the operation in flight; token_DownloadStringCompleted replays it after a new
        /// token, and CheckData and the listing handler branch on it.
        /// </summary>
        public enum Task
        {
            Sign,
            User,
            Download,
            Upload
        }
        #endregion

        #region private declarations
        /// <summary>
        /// Sent as client_id to the sign-in browser and formatted into both token URLs.
        /// </summary>
        private string ClientiD = "YOUR_CLIENT_ID";
        /// <summary>
        /// Formatted into both token URLs as client_secret.
        /// </summary>
        private string ClientSecret = "YOUR_CLIENT_SECRET";
        /// <summary>
        /// Appended as access_token to every API call; empty until a token exchange succeeds and
        /// cleared again when a token is refused.
        /// </summary>
        private string Token;
        /// <summary>
        /// Arguments of the last UploadFile or DownloadFile, kept so the async callbacks and a
        /// replay after refresh can reach them.
        /// </summary>
        private string Cesta;
        /// <summary>
        /// Matched by exact name against top-level folder names; empty or null means the root.
        /// </summary>
        private string Slozka;
        /// <summary>
        /// Set by RefreshToken and by a successful token exchange and cleared nowhere in this
        /// class, so ShowError falls back to a refresh at most once per instance.
        /// </summary>
        private bool RefreshTried = false;
        /// <summary>
        /// Reported with TaskFailed; CheckData resets it per entry, and a failed token request sets
        /// it true.
        /// </summary>
        private bool FileExist = false;
        // True while the listing is of the folder Slozka, not of the root.
        private bool VeSlozce = false;
        #endregion

        #region public declarations
        /// <summary>
        /// Public flag that callers can poll; set when an operation starts and cleared on its
        /// completion and failure paths.
        /// </summary>
        public bool IsBusy = false;
        #endregion

        #region Events declarations
        public event TokenReceivedEventHandler TokenReceived;
        public event UserReceivedEventHandler UserReceived;
        public event FileDownloadedEventHandler FileDownloaded;
        public event FileUploadedEventHandler FileUploaded;
        public event TaskFailedEventHandler TaskFailed;
        #endregion

        /// <summary>
        /// Read by every callback and overwritten by each public operation, so starting another
        /// operation mid-chain changes what the pending callbacks do.
        /// </summary>
        private Task Work; 
        /// <summary>
        /// Owner window for the sign-in browser and the dialogs.
        /// </summary>
        private Window Wnd;
        /// <summary>
        /// Format string with the client id and secret as {0} and {1}; it ends in grant_type= so
        /// the grant type and then the code or refresh token can be appended.
        /// </summary>
        private string TokenUrl = @"https://login.live.com/oauth20_token.srf?client_id={0}&client_secret={1}&redirect_uri=https://login.live.com/oauth20_desktop.srf&grant_type=";
        private string accessTokenUrl;
        private string refreshTokenUrl;
        /// <summary>
        /// Base of every API call except the download, which uses upload_location from a listing
        /// entry.
        /// </summary>
        private string apiUrl = @"https://apis.live.net/v5.0/";
        
        public clsOneDrive(Window Owner)
        {
            // Appending before formatting gives the URL ending
            // grant_type=authorization_code&code=, which SignIn completes with the browser's code.
            accessTokenUrl = string.Format(TokenUrl + "authorization_code&code=", ClientiD, ClientSecret);
            // Same base ending grant_type=refresh_token&refresh_token=, which RefreshToken
            // completes with the stored refresh token.
            refreshTokenUrl = string.Format(TokenUrl + "refresh_token&refresh_token=", ClientiD, ClientSecret);
            Wnd = Owner;
        }

        /// <summary>
        /// Shared error path of the API callbacks. The first time, it asks RefreshToken for a new
        /// token, whose success replays Work; once a refresh has been tried, it shows Message,
        /// clears IsBusy and raises TaskFailed.
        /// </summary>
        private void ShowError(string Message)
        {
            if (RefreshTried)
            {
                IsBusy = false;
                wpfDialog Dlg = new wpfDialog(Wnd, Message, "OneDrive", "varovani", "Zavřít");
                Dlg.ShowDialog();
                if (TaskFailed != null)
                    TaskFailed(Work, FileExist);
            }
            else
                RefreshToken();
        }

        /// <summary>
        /// Opens the sign-in browser modally; the token exchange starts only if the browser leaves
        /// an auth_code, otherwise the call ends without any event.
        /// </summary>
        public void SignIn()
        {
            //jen pokus o signin
            Work = Task.Sign;
            IsBusy = true;
            wpfBrowser Wf = new wpfBrowser();
            Wf.client_id = ClientiD;
            Wf.Owner = Wnd;
            Wf.ShowDialog();
            if (!string.IsNullOrEmpty(Wf.auth_code))
                RequestToken(accessTokenUrl + Wf.auth_code);
        }

        /// <summary>
        /// Exchanges the stored refresh token for new tokens; with none stored, it asks for a new
        /// sign-in and raises TaskFailed. Setting RefreshTried first keeps ShowError from looping
        /// back here.
        /// </summary>
        private void RefreshToken()
        {
            RefreshTried = true;
            if (!string.IsNullOrEmpty(Application.myGlobal.drSet.RefreshToken))
                RequestToken(refreshTokenUrl + Application.myGlobal.drSet.RefreshToken);
            else
            {
                IsBusy = false;
                wpfDialog Dlg = new wpfDialog(Wnd, "Proveďte nové přihlášení k OneDrive.", "OneDrive", "varovani", "OK");
                Dlg.ShowDialog();
                if (TaskFailed != null)
                    TaskFailed(Work, FileExist);
            }
        }

        /// <summary>
        /// Fires one asynchronous GET against a token URL; token_DownloadStringCompleted handles
        /// the reply.
        /// </summary>
        private void RequestToken(string Url)
        {
            WebClient webClient = new WebClient();
            webClient.DownloadStringCompleted += token_DownloadStringCompleted;
            webClient.DownloadStringAsync(new Uri(Url)); 
        }

        private void token_DownloadStringCompleted(object sender, DownloadStringCompletedEventArgs e)
        {
            if (e.Error != null)
            { //chyba
                IsBusy = false;
                FileExist = true; //aby se nehledal soubor
                // An error message naming the login host is treated as the server being
                // unreachable; any other error counts as a refused token and clears Token, so
                // later calls go through RefreshToken first.
                if (e.Error.Message.Contains("login.live.com"))
                {
                    wpfDialog Dlg = new wpfDialog(Wnd, "Server OneDrive je nedostupný" + Application.myGlobal.NR + "nebo není přístup k internetu.", "OneDrive", "varovani", "OK");
                    Dlg.ShowDialog();
                }
                else
                {
                    Token = "";
                    wpfDialog Dlg = new wpfDialog(Wnd, "Token neposkytnut, přístup odmítnut." + Application.myGlobal.NR + Application.myGlobal.NR + "Proveďte nové přihlášení k OneDrive.", "OneDrive", "varovani", "OK");
                    Dlg.ShowDialog();
                }
                if (TaskFailed != null)
                    TaskFailed(Work, FileExist);
            }
            else
            {
                // A successful exchange also counts as the refresh attempt, so a later API error
                // is shown instead of triggering another refresh.
                RefreshTried = true;
                JavaScriptSerializer oJson = new JavaScriptSerializer();
                clsToken LiveToken = oJson.Deserialize<clsToken>(e.Result);
                Token = LiveToken.access_token;
                // The new refresh token replaces the stored one for the next RefreshToken.
                Application.myGlobal.drSet.RefreshToken = LiveToken.refresh_token;
                if (TokenReceived != null)
                    TokenReceived(LiveToken);
                // Replays the operation that needed the token with its saved arguments; Sign has
                // no case, so a plain sign-in ends after TokenReceived.
                switch (Work)
                { //zkusí znovu dříve příkazem
                    case Task.User:
                        RequestUser();
                        break;
                    case Task.Download:
                        DownloadFile(Cesta, Slozka);
                        break;
                    case Task.Upload:
                        UploadFile(Cesta, Slozka);
                        break;
                }
            }
        }

        /// <summary>
        /// Fetches the profile from the me endpoint; with no token it goes through RefreshToken,
        /// whose success calls this method again.
        /// </summary>
        public void RequestUser()
        {
            Work = Task.User;
            IsBusy = true;
            if (string.IsNullOrEmpty(Token))
            { //RefreshToken a chci RequestUser 
                RefreshToken();
                return;
            }
            StartUserRequest(apiUrl + "me?access_token=" + Token);
        }

        /// <summary>
        /// Builds a bitmap from me/picture with the token in the query, outside the callback chain;
        /// returns null when there is no token or when creating the URI or the bitmap throws.
        /// </summary>
        public ImageSource GetUserImage()
        { //vrátí obrázek uživatele OneDrive
            if (string.IsNullOrEmpty(Token))
                return null;
            string PicturePath = apiUrl + "me/picture?access_token=" + Token;
            try
            {
                return new BitmapImage(new Uri(PicturePath, UriKind.RelativeOrAbsolute));
            }
            catch (Exception ex)
            {
                return null;
            }
        }

        private void StartUserRequest(string requestUrl)
        {
            WebClient webClient = new WebClient();
            webClient.DownloadStringCompleted += user_DownloadStringCompleted;
            webClient.DownloadStringAsync(new Uri(requestUrl)); 
        }

        /// <summary>
        /// Errors go to ShowError; otherwise the body is parsed as clsUser and passed to
        /// UserReceived.
        /// </summary>
        private void user_DownloadStringCompleted(object sender, DownloadStringCompletedEventArgs e)
        {
            if (e.Error != null)
            {
                ShowError(e.Error.Message); 
                return;
            }
            IsBusy = false;
            JavaScriptSerializer oJson = new JavaScriptSerializer();
            clsUser UserData = oJson.Deserialize<clsUser>(e.Result);
            if (UserReceived != null)
                UserReceived(UserData);
        }

        /// <summary>
        /// With an empty Umisteni, the file goes straight to the root; otherwise the root is listed
        /// to find the folder's id, and the folder is created if no entry matches.
        /// </summary>
        public void UploadFile(string Filename, string Umisteni)
        {
            Work = Task.Upload;
            Cesta = Filename;
            Slozka = Umisteni;
            IsBusy = true;
            if (string.IsNullOrEmpty(Token))
            { //RefreshToken a chci UploadFile 
                RefreshToken();
                return;
            }
            if (string.IsNullOrEmpty(Umisteni))
            { //nahraje do kořenového adresáře
                StartUpload("me/skydrive");
            }
            else
                RequestList("me/skydrive");
        }

        /// <summary>
        /// upload_location is either me/skydrive or a folder id. For example, folder id F gives
        /// apiUrl + F/files/ + the name from myFile.Name + ?overwrite=true&amp;access_token=...,
        /// and the file at Cesta is sent as the body of a PUT.
        /// </summary>
        private void StartUpload(string upload_location)
        {
            //'//upload file…
            string requestUrl = apiUrl + upload_location + "/files/" + myFile.Name(Cesta, true) +
                                    "?overwrite=true&access_token=" + Token;
            WebClient webClient = new WebClient();
            webClient.Headers.Add("Content-Type", "");
            webClient.UploadFileCompleted += client_UploadFileCompleted;
            webClient.UploadFileAsync(new Uri(requestUrl), "PUT", Cesta);
        }

        /// <summary>
        /// The reply bytes are decoded as UTF-8 JSON into clsID for FileUploaded.
        /// </summary>
        private void client_UploadFileCompleted(object sender, UploadFileCompletedEventArgs e)
        {
            if (e.Error != null)
            {
                ShowError(e.Error.Message);
                return;
            }
            IsBusy = false;
            JavaScriptSerializer oJson = new JavaScriptSerializer();
            clsID FileData = oJson.Deserialize<clsID>(Encoding.UTF8.GetString(e.Result));
            if (FileUploaded != null)
                FileUploaded(FileData);
        }

        /// <summary>
        /// Always lists the root first, because the file is found only through listings; CheckData
        /// descends into Slozka when a folder is named.
        /// </summary>
        public void DownloadFile(string Filename, string Umisteni)
        {
            Work = Task.Download;
            Cesta = Filename;
            Slozka = Umisteni;
            IsBusy = true;
            if (string.IsNullOrEmpty(Token))
            { //RefreshToken a chci DownloadFile 
                RefreshToken();
                return;
            }
            RequestList("me/skydrive");
        }

        /// <summary>
        /// upload_location from the file entry is used as is with the token appended, so it has to
        /// be an absolute URL for the Uri constructor; the body is written to Cesta.
        /// </summary>
        private void StartDownload(string upload_location)
        {
            //'//download file…
            string requestUrl = upload_location + "?access_token=" + Token;
            WebClient webClient = new WebClient();
            webClient.Headers.Add("Content-Type", "");
            webClient.DownloadFileCompleted += client_DownloadFileCompleted;
            webClient.DownloadFileAsync(new Uri(requestUrl), Cesta);
        }

        /// <summary>
        /// Raises FileDownloaded with Cesta on success; errors go to ShowError and may replay the
        /// download after a refresh.
        /// </summary>
        private void client_DownloadFileCompleted(object sender, AsyncCompletedEventArgs e)
        {
            if (e.Error != null)
            {
                ShowError(e.Error.Message);
                return;
            }
            IsBusy = false;
            if (FileDownloaded != null)
                FileDownloaded(Cesta);
        }

        /// <summary>
        /// Lists the entries of the root (me/skydrive) or of a folder id; VeSlozce records which
        /// one, for CheckData's file match.
        /// </summary>
        private void RequestList(string upload_location)
        {
            //získat adresáře
            VeSlozce = upload_location != "me/skydrive";
            string requestUrl = apiUrl + upload_location + "/files?access_token=" + Token;
            WebClient webClient = new WebClient();
            webClient.Headers.Add("Content-Type", "");
            webClient.Headers.Add("Method", "GET");
            webClient.DownloadStringCompleted += list_DownloadStringCompleted;
            webClient.DownloadStringAsync(new Uri(requestUrl));
        }

        /// <summary>
        /// Hands each entry to CheckData and stops at the first one that started the next step.
        /// </summary>
        private void list_DownloadStringCompleted(object sender, DownloadStringCompletedEventArgs e)
        {
            if (e.Error != null)
            {
                ShowError(e.Error.Message); 
                return;
            }
            JavaScriptSerializer oJson = new JavaScriptSerializer();
            // A listing carries a data array. If parsing as clsFolderRequest throws, or data comes
            // back null so the foreach throws, the body is parsed again as a single entry.
            try
            { //request vrátil seznam - více.
                clsFolderRequest FolderJson = oJson.Deserialize<clsFolderRequest>(e.Result);
                foreach (clsResponseFolder one in FolderJson.data)
                    if (CheckData(one))
                        return;
            }
            catch
            { //request vrátil první 'entry'
                clsResponseFolder FolderJson = oJson.Deserialize<clsResponseFolder>(e.Result);
                if (CheckData(FolderJson))
                    return;
            }
            // Nothing matched. An upload to a named folder creates that folder; any other case,
            // such as a download whose folder or file is absent, ends with TaskFailed. With an
            // empty listing, FileExist keeps its earlier value.
            if (!string.IsNullOrEmpty(Slozka) && Work == Task.Upload)
                CreateFolder();
            else
            {
                IsBusy = false;
                if (TaskFailed != null)
                    TaskFailed(Work, FileExist);
            }
        }

        /// <summary>
        /// Returns true when the entry matched and, for all but an upload file match, started the
        /// next request. Example: for a download with Slozka "A", the root listing's folder A leads
        /// to RequestList of A's id, and the file entry in that listing leads to StartDownload.
        /// </summary>
        private bool CheckData(clsResponseFolder one)
        {
            FileExist = false;
            // A folder matches only by exact name with Slozka; an upload then goes into its id,
            // while a download lists its contents.
            if (one.type == "folder")
            {
                if (one.name == Slozka)
                {
                    if (Work == Task.Upload)
                        StartUpload(one.id);
                    else
                        RequestList(one.id);
                    return true;
                }
            }
            else
            { //file
                // With a named folder, a file of the same name in the root is not the one looked for.
                if (one.name == myFile.Name(Cesta, true) && (string.IsNullOrEmpty(Slozka) || VeSlozce))
                {
                    // An upload never reaches a file match: it lists only the root, and only
                    // with a named folder.
                    FileExist = true;
                    if (Work == Task.Download)
                        StartDownload(one.upload_location);
                    return true;
                }
            }
            return false;
        }

        /// <summary>
        /// POSTs {"name": Slozka} as JSON to me/skydrive, which creates the folder in the root;
        /// client_UploadStringCompleted then uploads into the returned id.
        /// </summary>
        private void CreateFolder()
        {
            Dictionary<string, string> data = new Dictionary<string, string>();
            data.Add("name", Slozka);
            string requestUrl = apiUrl + "me/skydrive?access_token=" + Token;
            WebClient webClient = new WebClient();
            webClient.Headers.Add("Content-Type", "application/json");
            webClient.UploadStringCompleted += client_UploadStringCompleted;
            webClient.UploadStringAsync(new Uri(requestUrl), "POST", serializeJson(data));
        }

        /// <summary>
        /// The new folder's id comes from the reply; the upload starts only if Work is still
        /// Upload.
        /// </summary>
        private void client_UploadStringCompleted(object sender, UploadStringCompletedEventArgs e)
        {
            if (e.Error != null)
            {
                ShowError(e.Error.Message); 
                return;
            }
            JavaScriptSerializer oJson = new JavaScriptSerializer();
            clsResponseFolder FolderJson = oJson.Deserialize<clsResponseFolder>(e.Result);
            if (Work == Task.Upload)
                StartUpload(FolderJson.id);
        }

        /// <summary>
        /// Parses a JSON object into a string-to-string map with JavaScriptSerializer.
        /// </summary>
        private Dictionary<string, string> deserializeJson(string json)
        {
            JavaScriptSerializer j = new JavaScriptSerializer();
            return j.Deserialize<Dictionary<string, string>>(json);
        }

        /// <summary>
        /// Serializes the map as a JSON object, for example {"name":"X"} for CreateFolder.
        /// </summary>
        private string serializeJson(Dictionary<string, string> Data)
        {
            JavaScriptSerializer j = new JavaScriptSerializer();
            return j.Serialize(Data);
        }

        #region JSON
        /// <summary>
        /// Shape of the token endpoint's reply; JavaScriptSerializer fills the properties by name,
        /// and only access_token and refresh_token are read in this class.
        /// </summary>
        public class clsToken
        {
            string _token_type;
            public string token_type
            {
                get { return _token_type; }
                set { _token_type = value; }
            }
            int _expires_in;
            public int expires_in
            {
                get { return _expires_in; }
                set { _expires_in = value; }
            }
            string _scope;
            public string scope
            {
                get { return _scope; }
                set { _scope = value; }
            }
            string _access_token;
            public string access_token
            {
                get { return _access_token; }
                set { _access_token = value; }
            }
            string _refresh_token;
            public string refresh_token
            {
                get { return _refresh_token; }
                set { _refresh_token = value; }
            }
            string _user_id;
            public string user_id
            {
                get { return _user_id; }
                set { _user_id = value; }
            }
        }

        /// <summary>
        /// Profile reply of the me endpoint, handed to UserReceived unchanged.
        /// </summary>
        public class clsUser
        {
            string _id;
            public string id
            {
                get { return _id; }
                set { _id = value; }
            }
            string _name;
            public string name
            {
                get { return _name; }
                set { _name = value; }
            }
            string _first_name;
            public string first_name
            {
                get { return _first_name; }
                set { _first_name = value; }
            }
            string _last_name;
            public string last_name
            {
                get { return _last_name; }
                set { _last_name = value; }
            }
            string _locale;
            public string locale
            {
                get { return _locale; }
                set { _locale = value; }
            }
            string _updated_time;
            public string updated_time
            {
                get { return _updated_time; }
                set { _updated_time = value; }
            }
        }

        /// <summary>
        /// Upload reply, passed to FileUploaded.
        /// </summary>
        public class clsID
        {
            string _id;
            public string id
            {
                get { return _id; }
                set { _id = value; }
            }
            string _name;
            public string name
            {
                get { return _name; }
                set { _name = value; }
            }
            string _source;
            public string source
            {
                get { return _source; }
                set { _source = value; }
            }
        }

        /// <summary>
        /// Nested owner object of a listing entry.
        /// </summary>
        public class clsFrom
        {
            string _name;
            public string name
            {
                get { return _name; }
                set { _name = value; }
            }
            string _id;
            public string id
            {
                get { return _id; }
                set { _id = value; }
            }
        }

        /// <summary>
        /// Nested sharing object of a listing entry.
        /// </summary>
        public class clsSharedWith
        {
            string _access;
            public string access
            {
                get { return _access; }
                set { _access = value; }
            }
        }

        /// <summary>
        /// One listing entry, or the reply to folder creation; CheckData reads type, name, id and
        /// upload_location, and a folder id feeds StartUpload or RequestList.
        /// </summary>
        public class clsResponseFolder
        {
            string _id;
            public string id
            {
                get { return _id; }
                set { _id = value; }
            }
            clsFrom _from;
            public clsFrom from
            {
                get { return _from; }
                set { _from = value; }
            }
            string _name;
            public string name
            {
                get { return _name; }
                set { _name = value; }
            }
            string _description;
            public string description
            {
                get { return _description; }
                set { _description = value; }
            }
            string _parent_id;
            public string parent_id
            {
                get { return _parent_id; }
                set { _parent_id = value; }
            }
            long _size;
            public long size
            {
                get { return _size; }
                set { _size = value; }
            }
            string _upload_location;
            public string upload_location
            {
                get { return _upload_location; }
                set { _upload_location = value; }
            }
            int _comments_count;
            public int comments_count
            {
                get { return _comments_count; }
                set { _comments_count = value; }
            }
            bool _comments_enabled;
            public bool comments_enabled
            {
                get { return _comments_enabled; }
                set { _comments_enabled = value; }
            }
            bool _is_embeddable;
            public bool is_embeddable
            {
                get { return _is_embeddable; }
                set { _is_embeddable = value; }
            }
            int _count;
            public int count
            {
                get { return _count; }
                set { _count = value; }
            }
            string _link;
            public string link
            {
                get { return _link; }
                set { _link = value; }
            }
            string _type;
            public string type
            {
                get { return _type; }
                set { _type = value; }
            }
            clsSharedWith _shared_with;
            public clsSharedWith shared_with
            {
                get { return _shared_with; }
                set { _shared_with = value; }
            }
            string _created_time;
            public string created_time
            {
                get { return _created_time; }
                set { _created_time = value; }
            }
            string _updated_time;
            public string updated_time
            {
                get { return _updated_time; }
                set { _updated_time = value; }
            }
            string _client_updated_time;
            public string client_updated_time
            {
                get { return _client_updated_time; }
                set { _client_updated_time = value; }
            }
        }

        /// <summary>
        /// Listing reply with its entries under data; data stays null when the reply has no data
        /// key, which sends the listing handler to its single-entry path.
        /// </summary>
        public class clsFolderRequest
        {
            List<clsResponseFolder> _data;
            public List<clsResponseFolder> data
            {
                get { return _data; }
                set { _data = value; }
            }
        }
        #endregion
    }
}
