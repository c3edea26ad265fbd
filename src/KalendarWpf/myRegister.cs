/*
 * Wraps registry access in static helpers that take a root hive as an integer code plus a subkey
 * path. Every method resolves the code through GetRegKey, opens the subkey, acts on it, and closes
 * the subkey handle on the success path. Most failures are caught and returned as false, an empty
 * string, a default or a one-element array rather than thrown. CreateValue and DeleteRegKey first
 * call DoesRegKeyExist, and CreateValue calls CreateRegKey when the key is missing.
 */
using System;
using global::Microsoft.VisualBasic;
using global::Microsoft.VisualBasic.CompilerServices;
using global::Microsoft.Win32;

namespace KalendarWpf
{
	internal class myRegister
	{
		/// <summary>
		/// Subkey path of the standard Windows Run key, whose values name programs started at
		/// logon; pair it with a root code such as 2 for the current user.
		/// </summary>
		public const string Run = "Software\\Microsoft\\Windows\\CurrentVersion\\Run";

		/// <summary>
		/// Maps root codes to hives: 0 ClassesRoot, 1 CurrentConfig, 2 CurrentUser, 5
		/// PerformanceData, 6 Users; every other value, including 3 and 4, falls through to
		/// LocalMachine.
		/// </summary>
		private static RegistryKey GetRegKey(int lngRoot)
		{
			RegistryKey GetRegKey;
			if (lngRoot == 0)
			{
				GetRegKey = Registry.ClassesRoot;
			}
			else if (lngRoot == 1)
			{
				GetRegKey = Registry.CurrentConfig;
			}
			else if (lngRoot == 2)
			{
				GetRegKey = Registry.CurrentUser;
			}
			else if (lngRoot == 5)
			{
				GetRegKey = Registry.PerformanceData;
			}
			else if (lngRoot == 6)
			{
				GetRegKey = Registry.Users;
			}
			else
			{
				GetRegKey = Registry.LocalMachine;
			}
			return GetRegKey;
		}

		public static bool DoesRegKeyExist(int lngRootKey, string strKey)
		{
			RegistryKey regKeys = GetRegKey(lngRootKey);
			try
			{
				// Opened read-only; an exception here, for example denied access, is reported as a
				// missing key.
				regKeys = regKeys.OpenSubKey(strKey, false);
			}
			catch
			{
				regKeys = null;
			}
			bool DoesRegKeyExist;
			if (regKeys == null)
			{
				DoesRegKeyExist = false;
			}
			else
			{
				DoesRegKeyExist = true;
			}
			if (regKeys != null)
			{
				regKeys.Close();
				regKeys = null;
			}
			return DoesRegKeyExist;
		}

		public static bool CreateRegKey(int lngrootkey, string strKey)
		{
			RegistryKey regKeys = GetRegKey(lngrootkey);
			try
			{
				// CreateSubKey also opens a key that already exists, so true means the key exists
				// afterwards, not that it was new.
				regKeys = regKeys.CreateSubKey(strKey);
			}
			catch
			{
				regKeys = null;
			}
			bool CreateRegKey;
			if (regKeys == null)
			{
				CreateRegKey = false;
			}
			else
			{
				CreateRegKey = true;
				regKeys.Close();
				regKeys = null;
			}
			return CreateRegKey;
		}

		public static bool CreateValue(int lngrootkey, string strKey, string strValName, string objVal)
		{
			bool CreateValue;
			// The key must exist before it can be opened writable below, so it is created first;
			// if creation fails nothing is written.
			if (!DoesRegKeyExist(lngrootkey, strKey))
			{
				if (!CreateRegKey(lngrootkey, strKey))
				{
					CreateValue = false;
					return CreateValue;
				}
			}
			RegistryKey regKeys = GetRegKey(lngrootkey);
			try
			{
				regKeys = regKeys.OpenSubKey(strKey, true);
			}
			catch
			{
				CreateValue = false;
				regKeys = null;
			}
			if (regKeys != null)
			{
				// Passing a string stores the value as text, and Flush pushes the change to the
				// registry before the handle closes.
				regKeys.SetValue(strValName, objVal);
				regKeys.Flush();
				CreateValue = true;
				regKeys.Close();
				regKeys = null;
			}
			else
			{
				CreateValue = false;
			}
			return CreateValue;
		}

		public static bool DeleteRegKey(int lngrootkey, string strKey, bool bRecursive = false)
		{
			bool DeleteRegKey;
			if (!DoesRegKeyExist(lngrootkey, strKey))
			{
				DeleteRegKey = false;
			}
			else
			{
				RegistryKey rk = GetRegKey(lngrootkey);
				RegistryKey subKey = rk.OpenSubKey(strKey);
				// SubKeyCount picks the delete call, because DeleteSubKey refuses a key that still
				// has children while DeleteSubKeyTree removes the whole branch.
				int intCount = subKey.SubKeyCount;
				subKey.Close();
				if (intCount > 0)
				{
					rk.DeleteSubKeyTree(strKey);
				}
				else
				{
					rk.DeleteSubKey(strKey);
				}
				rk.Close();
				rk = null;
				DeleteRegKey = true;
			}
			return DeleteRegKey;
		}

		public static bool DeleteValue(int lngrootkey, string strKey, string strValName)
		{
			bool DeleteValue;
			// An empty name is rejected up front, so the key's unnamed default value is never
			// deleted here.
			if (Operators.CompareString(strValName, "", false) == 0)
			{
				DeleteValue = false;
			}
			else
			{
				RegistryKey rkDelValue = GetRegKey(lngrootkey);
				DeleteValue = false;
				try
				{
					rkDelValue = rkDelValue.OpenSubKey(strKey, true);
					if (rkDelValue != null)
					{
						try
						{
							// A value name that does not exist makes this throw; the outer catch
							// then leaves the result false, and the finally still closes the key.
							rkDelValue.DeleteValue(strValName);
							rkDelValue.Flush();
							DeleteValue = true;
						}
						finally
						{
							rkDelValue.Close();
							rkDelValue = null;
						}
					}
				}
				catch
				{
				}
			}
			return DeleteValue;
		}

		public static string QueryRegValue(int lngrootkey, string strKey, string strValName, string objDefault = "")
		{
			RegistryKey regKeys = GetRegKey(lngrootkey);
			string QueryRegValue;
			try
			{
				regKeys = regKeys.OpenSubKey(strKey);
				if (regKeys == null)
				{
					QueryRegValue = objDefault;
					return QueryRegValue;
				}
				else
				{
					// GetValue yields objDefault when the value is absent, and
					// Conversions.ToString turns non-string data, such as a DWORD, into text.
					QueryRegValue = Conversions.ToString(regKeys.GetValue(strValName, objDefault));
					regKeys.Close();
					regKeys = null;
				}
			}
			catch
			{
				// An exception returns an empty string rather than objDefault, unlike the
				// missing-key path above.
				QueryRegValue = "";
			}
			return QueryRegValue;
		}

		public static string[] QueryRegNames(int lngrootkey, string strKey)
		{
			// On a missing key or an error the caller receives this array of length 1 holding
			// null, not an empty array, so a Length check alone cannot detect the failure.
			string[] arrNames = new string[1];

			RegistryKey regKey = GetRegKey(lngrootkey);
			string[] QueryRegNames;
			try
			{
				regKey = regKey.OpenSubKey(strKey);
				if (regKey == null)
				{
					QueryRegNames = arrNames;
					return QueryRegNames;
				}
				else
				{
					QueryRegNames = regKey.GetValueNames();
					regKey.Close();
				}
			}
			catch
			{
				QueryRegNames = arrNames;
			}
			return QueryRegNames;
		}

		/// <summary>
		/// Same contract as QueryRegNames, but lists subkey names instead of value names.
		/// </summary>
		public static string[] QueryRegKeys(int lngrootkey, string strKey)
		{
			string[] arrNames = new string[1];

			RegistryKey regKey = GetRegKey(lngrootkey);
			string[] QueryRegKeys;
			try
			{
				regKey = regKey.OpenSubKey(strKey);
				if (regKey == null)
				{
					QueryRegKeys = arrNames;
					return QueryRegKeys;
				}
				else
				{
					QueryRegKeys = regKey.GetSubKeyNames();
					regKey.Close();
				}
			}
			catch
			{
				QueryRegKeys = arrNames;
			}
			return QueryRegKeys;
		}

		public static string FindRegValue(int lngrootkey, string strKey, string strVal)
		{
			RegistryKey regKeys = GetRegKey(lngrootkey);
			string FindRegValue = "";
			try
			{
				regKeys = regKeys.OpenSubKey(strKey);
				if (regKeys == null)
				{
					return FindRegValue;
				}
				string[] arrRegEntries = regKeys.GetValueNames();
				int icount = 0;
				while (icount < arrRegEntries.Length)
				{
					string strEntry = arrRegEntries[icount];
					// Matches case-insensitively on the value data, not the name: searching
					// "kalendar" finds data containing "KalendarWpf.exe" and returns that value's
					// name. The first match in GetValueNames order wins; no match or any exception
					// leaves "".
					if (Strings.LCase(Conversions.ToString(regKeys.GetValue(strEntry, ""))).Contains(Strings.LCase(strVal)))
					{
						FindRegValue = strEntry;
						break;
					}
					icount = checked(icount+1);
				}
				regKeys.Close();
				regKeys = null;
			}
			catch
			{
			}
			return FindRegValue;
		}
	}
}
