/*
 * Gives typed access to bitmaps embedded in the assembly: each static property passes its own
 * resource key to Image, which asks the shared ResourceManager for the object and casts it to
 * Bitmap. The ResourceManager is built the first time it is needed and is then reused by every
 * later lookup, so no setup call is needed before reading a property.
 */
using System.Drawing;
using System.Resources;

namespace Listino_NORLEBEX.My.Resources
{
	/// <summary>
	/// The pictures of the forestry machines, read from Resources.resx.
	/// </summary>
	internal class Resources
	{
		/// <summary>
		/// Null until the ResourceManager property is first read; from then on it holds the one
		/// manager that every lookup shares.
		/// </summary>
		private static ResourceManager resourceMan;

		internal static ResourceManager ResourceManager {
			get {
				if (resourceMan == null) {
					// The base name must match the full name of the embedded resources in this
					// class's assembly; if no resources are found under that name, GetObject
					// throws MissingManifestResourceException.
					resourceMan = new ResourceManager("Listino_NORLEBEX.My.Resources.Resources", typeof(Resources).Assembly);
				}
				return resourceMan;
			}
		}

		/// <summary>
		/// Looks the key up in the current UI culture; a key absent from the resources gives null,
		/// and an entry that is not a Bitmap throws InvalidCastException.
		/// </summary>
		private static Bitmap Image(string name)
		{
			return (Bitmap)ResourceManager.GetObject(name);
		}

		/// <summary>
		/// Each property calls Image on every access and keeps no Bitmap of its own; its string
		/// must match the resx key exactly, including case.
		/// </summary>
		internal static Bitmap Rimorchiforestali1assemotriceBN {
			get { return Image("Rimorchiforestali1assemotriceBN"); }
		}

		internal static Bitmap Rimorchiforestali2assi1motoreBN {
			get { return Image("Rimorchiforestali2assi1motoreBN"); }
		}

		internal static Bitmap Rimorchiforestali2assimotriciBN {
			get { return Image("Rimorchiforestali2assimotriciBN"); }
		}

		internal static Bitmap Rimorchiforestali4AssimotriciBN {
			get { return Image("Rimorchiforestali4AssimotriciBN"); }
		}

		internal static Bitmap rimorchiforestaliassinonmotrici1aaseBN {
			get { return Image("rimorchiforestaliassinonmotrici1aaseBN"); }
		}

		internal static Bitmap rimorchiforestalinonmotrici2assiBN {
			get { return Image("rimorchiforestalinonmotrici2assiBN"); }
		}

		internal static Bitmap Rimorchiforestalinonmotrici4assiBN {
			get { return Image("Rimorchiforestalinonmotrici4assiBN"); }
		}

		internal static Bitmap ForwarderBN {
			get { return Image("ForwarderBN"); }
		}

		internal static Bitmap TesteHarvesterBN {
			get { return Image("TesteHarvesterBN"); }
		}

		internal static Bitmap testeharvestercingoliBN {
			get { return Image("testeharvestercingoliBN"); }
		}

		internal static Bitmap gruforestalibracciodrittoBN {
			get { return Image("gruforestalibracciodrittoBN"); }
		}

		internal static Bitmap gruforestalibracciotelescopicoBN2 {
			get { return Image("gruforestalibracciotelescopicoBN2"); }
		}

		internal static Bitmap gruforestaliripiegamentozBN {
			get { return Image("gruforestaliripiegamentozBN"); }
		}

		internal static Bitmap pinzepertronchiBN {
			get { return Image("pinzepertronchiBN"); }
		}

		internal static Bitmap bifunemotereindipendenteBN {
			get { return Image("bifunemotereindipendenteBN"); }
		}

		internal static Bitmap bifunePdPBN {
			get { return Image("bifunePdPBN"); }
		}

		internal static Bitmap grucavotrifuneBN {
			get { return Image("grucavotrifuneBN"); }
		}

		internal static Bitmap vericelliBN {
			get { return Image("vericelliBN"); }
		}

		internal static Bitmap minivericelliBN {
			get { return Image("minivericelliBN"); }
		}

		internal static Bitmap motosegheprofessionaliBN {
			get { return Image("motosegheprofessionaliBN"); }
		}

		internal static Bitmap decespugliatoriforestaliBN {
			get { return Image("decespugliatoriforestaliBN"); }
		}

		internal static Bitmap CarrelliforestaliBN {
			get { return Image("CarrelliforestaliBN"); }
		}

		internal static Bitmap ciipatricimotoreindipendenteBN {
			get { return Image("ciipatricimotoreindipendenteBN"); }
		}

		/// <summary>
		/// The key is checked only at run time, so an entry renamed in the resx makes this property
		/// return null instead of failing the build.
		/// </summary>
		internal static Bitmap cippatriciPdPBN {
			get { return Image("cippatriciPdPBN"); }
		}
	}
}
