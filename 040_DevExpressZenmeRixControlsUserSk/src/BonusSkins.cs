/*
 * Registers a fixed list of 38 named skins with the object returned by the static
 * SkinManager.Default, making one RegisterSkin call per name. Each call builds a new
 * SkinBlobXmlCreator from a skin name, the prefix "SkinData.", the assembly that contains
 * BonusSkins, and null, so the entries differ only in their name string. The static Register
 * method is the only entry point and takes no input. BonusSkins keeps no state of its own;
 * everything it does goes through SkinManager.Default.
 */
namespace DevExpress.ZenmeRix.Controls.UserSkins {
	/// <summary>
	/// Declares no fields and never creates an instance of itself; its single member is static, so
	/// callers invoke BonusSkins.Register() directly.
	/// </summary>
	public class BonusSkins {
		/// <summary>
		/// Runs 38 registrations in source order with no branching, loop or error handling, so an
		/// exception from any constructor or RegisterSkin call ends the method at that point. For
		/// example, a failure on "Stardust" leaves the four names above it registered and the 33
		/// below it not. No flag records a finished run, so calling Register again repeats every
		/// registration against the same manager.
		/// </summary>
		public static void Register() {
			// Every line passes the same second and third arguments: the literal "SkinData." and
			// typeof(BonusSkins).Assembly, which is the assembly this class is compiled into.
			// Moving BonusSkins to another assembly therefore changes what every creator receives.
			// The fourth argument is null on every line.
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Coffee", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Liquid Sky", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("London Liquid Sky", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Glass Oceans", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Stardust", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Xmas 2008 Blue", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Valentine", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("McSkin", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Summer 2008", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Pumpkin", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Dark Side", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Springtime", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Foggy", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("High Contrast", "SkinData.", typeof(BonusSkins).Assembly, null));
			// "Seven" and "Seven Classic" (further down) are separate entries with distinct name
			// strings. Each name string appears exactly once in this method.
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Seven", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Sharp", "SkinData.", typeof(BonusSkins).Assembly, null));
			// "Sharp Plus" is its own registration with its own name and is not derived from the
			// "Sharp" entry above; each creator is built independently with identical non-name
			// arguments.
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Sharp Plus", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("The Asphalt World", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Whiteprint", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Caramel", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Money Twins", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Lilian", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("iMaginary", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Black", "SkinData.", typeof(BonusSkins).Assembly, null));
			// These are the five Office 2007 entries, consecutive calls that differ only in the
			// colour word at the end of the name. Nothing computes the names, so adding or
			// dropping a variant means adding or dropping one whole line.
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Office 2007 Blue", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Office 2007 Black", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Office 2007 Silver", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Office 2007 Green", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Office 2007 Pink", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Blue", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Darkroom", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Blueprint", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("DevExpress Style", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("DevExpress Dark Style", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Seven Classic", "SkinData.", typeof(BonusSkins).Assembly, null));
			// These are the three Office 2010 entries, built the same way as the Office 2007
			// group; their names are literal strings rather than composed from parts.
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Office 2010 Blue", "SkinData.", typeof(BonusSkins).Assembly, null));
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Office 2010 Black", "SkinData.", typeof(BonusSkins).Assembly, null));
			// This is the last registration. A new skin joins the list by copying one of these
			// lines and changing only the name string, keeping "SkinData.", the assembly argument
			// and null as they are.
			DevExpress.ZenmeRix.Controls.Skins.SkinManager.Default.RegisterSkin(new DevExpress.ZenmeRix.Controls.Skins.Info.SkinBlobXmlCreator("Office 2010 Silver", "SkinData.", typeof(BonusSkins).Assembly, null));
		}
	}
}
