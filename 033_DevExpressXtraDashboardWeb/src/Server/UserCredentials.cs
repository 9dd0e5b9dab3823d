/*
 * A user id and password pair; DashboardServerSession passes both into a PasswordCredential for
 * the data loader.
 */
namespace DevExpress.XtraDashboard.Web.Server {
    public class UserCredentials {
        private string userId;
        public string UserId {
            get { return userId; }
            set { userId = value; }
        }
        private string password;
        public string Password {
            get { return password; }
            set { password = value; }
        }
    }
}
