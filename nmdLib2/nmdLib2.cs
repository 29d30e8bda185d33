/*
 * Declares native entry points, a hand-built reference-counted wide-string holder, the arithmetic
 * and shared state behind a CD disc identifier, and thin accessors on TMD. The _bstr_t and Data_t
 * helpers all use one 12-byte block: the string pointer at offset 0, a second pointer at offset 4
 * that is freed with delete, and a reference count at offset 8. A handle stores the block address
 * as a 32-bit int; copying a handle raises the count, and DataRelease frees everything when the
 * count reaches zero. For the disc identifier, freedb_ResetTrackSum runs first, then
 * freedb_addTrackSum once per track, then cddb_discid. showStatus passes progress to two
 * listeners, and either one can cancel.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;
internal class Module
{
	/// <summary>
	/// Returned unchanged by getProposedEndtimeTick.
	/// </summary>
	public static int knownCD_waitTime;
	/// <summary>
	/// Returned unchanged by getProposedSongLengthMS.
	/// </summary>
	public static int knownCD_songLength;
	/// <summary>
	/// Running total of the decimal digit sums that freedb_addTrackSum adds; cddb_discid takes it
	/// modulo 255.
	/// </summary>
	public static double knownCD_freedbSum;
	/// <summary>
	/// Running total of track seconds; freedb_ResetTrackSum starts it at 2.0, not 0, so each digit
	/// sum is taken over the offset after that track.
	/// </summary>
	public static double knownCD_freedb_TsumX;
	/// <summary>
	/// Tick count saved by storeT2startTime; it stays 0 until that method runs.
	/// </summary>
	public static int t2startTime;
	/// <summary>
	/// The msvcr71 entries use Cdecl and the Windows system DLL entries use StdCall, which matches
	/// how each library exports its functions.
	/// </summary>
	[DllImport("msvcr71", SetLastError = false, CallingConvention=CallingConvention.Cdecl, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe void _com_issue_error(int _hr);
	[DllImport("msvcr71", SetLastError = false, CallingConvention=CallingConvention.Cdecl, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe ushort* id(sbyte* _Ptr);
	[DllImport("oleaut32", SetLastError = false, CallingConvention=CallingConvention.StdCall, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe ushort* SysAllocString(ushort* param0);
	[DllImport("kernel32", SetLastError = false, CallingConvention=CallingConvention.StdCall, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe int InterlockedIncrement(int* param0);
	[DllImport("msvcr71", SetLastError = false, CallingConvention=CallingConvention.Cdecl, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe void* @new(uint _Size);
	[DllImport("msvcr71", SetLastError = false, CallingConvention=CallingConvention.Cdecl, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe void delete(void* _Ptr);
	[DllImport("oleaut32", SetLastError = false, CallingConvention=CallingConvention.StdCall, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe void SysFreeString(ushort* param0);
	[DllImport("oleaut32", SetLastError = false, CallingConvention=CallingConvention.StdCall, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe int VariantCopy(tagVARIANT* param0, tagVARIANT* param1);
	[DllImport("oleaut32", SetLastError = false, CallingConvention=CallingConvention.StdCall, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe void VariantInit(tagVARIANT* param0);
	[DllImport("kernel32", SetLastError = false, CallingConvention=CallingConvention.StdCall, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe void* LocalFree(void* param0);
	[DllImport("msvcr71", SetLastError = false, CallingConvention=CallingConvention.Cdecl, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe void _com_issue_errorex(int _hr, IUnknown* _punk, _GUID* _iid);
	[DllImport("kernel32", SetLastError = false, CallingConvention=CallingConvention.StdCall, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe int GetVersionExW(_OSVERSIONINFOW* param0);
	[DllImport("msvcr71", SetLastError = false, CallingConvention=CallingConvention.Cdecl, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe void __CxxUnregisterExceptionObject(void* _ExceptionObject, int _FrameCount);
	[DllImport("msvcr71", SetLastError = false, CallingConvention=CallingConvention.Cdecl, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe int __CxxRegisterExceptionObject(void* _ExceptionPointers, void* _RegistrationInfo);
	[DllImport("msvcr71", SetLastError = false, CallingConvention=CallingConvention.Cdecl, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static int __CxxQueryExceptionSize();
	[DllImport("msvcr71", SetLastError = false, CallingConvention=CallingConvention.Cdecl, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe int __CxxDetectRethrow(void* _ExceptionPointers);
	[DllImport("msvcr71", SetLastError = false, CallingConvention=CallingConvention.Cdecl, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe int __CxxExceptionFilter(void* _ExceptionPointers, void* _Type, int _CatchableCount, void* _RegistrationInfo);
	[DllImport("ole32", SetLastError = false, CallingConvention=CallingConvention.StdCall, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe int CoGetClassObject(_GUID* param0, uint param1, void* param2, _GUID* param3, void** param4);
	[DllImport("ole32", SetLastError = false, CallingConvention=CallingConvention.StdCall, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe int StringFromCLSID(_GUID* param0, ushort** param1);
	[DllImport("ole32", SetLastError = false, CallingConvention=CallingConvention.StdCall, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe int CLSIDFromProgID(ushort* param0, _GUID* param1);
	[DllImport("ole32", SetLastError = false, CallingConvention=CallingConvention.StdCall, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe int CoInitialize(void* param0);
	[DllImport("msvcr71", SetLastError = false, CallingConvention=CallingConvention.Cdecl, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe void* malloc(uint _Size);
	[DllImport("kernel32.dll", SetLastError = false, CallingConvention=CallingConvention.StdCall, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static uint GetTickCount();
	[DllImport("kernel32.dll", SetLastError = false, CallingConvention=CallingConvention.StdCall, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static void Sleep(uint dwMilliseconds);
	[DllImport("msvcr71", SetLastError = false, CallingConvention=CallingConvention.Cdecl, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static double floor(double _X);
	[DllImport("kernel32.dll", SetLastError = false, CallingConvention=CallingConvention.StdCall, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe void* LocalAlloc(uint uFlags, uint uBytes);
	[DllImport("kernel32.dll", SetLastError = false, CallingConvention=CallingConvention.StdCall, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe int lstrlenW(ushort* param0);
	[DllImport("kernel32.dll", SetLastError = false, CallingConvention=CallingConvention.StdCall, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe uint FormatMessageW(uint dwFlags, void* lpSource, uint dwMessageId, uint dwLanguageId, ushort* lpBuffer, uint nSize, sbyte** va_arg);
	[DllImport("WINMM.DLL", SetLastError = false, CallingConvention=CallingConvention.StdCall, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe int mciGetErrorStringW(uint mcierr, ushort* chBuffer, uint cchBuffer);
	/// <summary>
	/// Returns an MCI error code, which mciGetErrorStringW can turn into text.
	/// </summary>
	[DllImport("winmm.dll", SetLastError = false, CallingConvention=CallingConvention.StdCall, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe uint mciSendStringW(ushort* lpstrCommand, ushort* lpstrReturnString, uint uReturnLength, HWND__* hwndCallback);
	[DllImport("msvcr71", SetLastError = false, CallingConvention=CallingConvention.Cdecl, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe int fclose(_iobuf* _File);
	[DllImport("msvcr71", SetLastError = false, CallingConvention=CallingConvention.Cdecl, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe uint fwrite(void* _Str, uint _Size, uint _Count, _iobuf* _File);
	[DllImport("msvcr71", SetLastError = false, CallingConvention=CallingConvention.Cdecl, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe uint fread(void* _DstBuf, uint _ElementSize, uint _Count, _iobuf* _File);
	[DllImport("msvcr71", SetLastError = false, CallingConvention=CallingConvention.Cdecl, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe int ftell(_iobuf* _File);
	[DllImport("msvcr71", SetLastError = false, CallingConvention=CallingConvention.Cdecl, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe int fseek(_iobuf* _File, int _Offset, int _Origin);
	[DllImport("msvcr71", SetLastError = false, CallingConvention=CallingConvention.Cdecl, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe _iobuf* _wfopen(ushort* _Filename, ushort* _Mode);
	[DllImport("kernel32.dll", SetLastError = false, CallingConvention=CallingConvention.StdCall, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe HINSTANCE__* LoadLibraryW(ushort* lpLibFileName);
	[DllImport("kernel32", SetLastError = false, CallingConvention=CallingConvention.StdCall, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe int InterlockedDecrement(int* param0);
	[DllImport("winmm.dll", SetLastError = false, CallingConvention=CallingConvention.StdCall, CharSet=CharSet.Unicode, ExactSpelling=false, PreserveSig=true)]
	[SuppressUnmanagedCodeSecurityAttribute]
	public extern static unsafe int ie(void* p0, uint p1, void* p2);
	/// <summary>
	/// A negative HRESULT is a failure, so only those are passed on to _com_issue_error; zero and
	/// positive success codes return quietly.
	/// </summary>
	public static void CheckError(int hr)
	{
		if (hr < 0)
			_com_issue_error(hr);
	}
	/// <summary>
	/// Copies the handle of an existing holder and adds one to the shared count at offset 8, so
	/// both handles own one reference. A null handle (0) is copied as is and no count is touched.
	/// </summary>
	public unsafe static _bstr_t* ConstructBstr(_bstr_t* _this, _bstr_t* s)
	{
		int cpData = *(int*)s;
		*(int*)_this = cpData;
		if (cpData != 0)
		{
			// Offset 8 of the block is the reference count.
			nint refCount = cpData + 8;
			InterlockedIncrement((int*)refCount);
		}
		return _this;
	}
	public unsafe static _bstr_t* ConstructBstr(_bstr_t* _this, sbyte* s)
	{
		// The 12 bytes hold three 4-byte fields: string pointer, second pointer, reference count.
		void* pointer = @new(12u);
		bool flag = false;
		int cpData;
		try
		{
			// If the allocation fails, nothing is filled in and the handle becomes 0, which
			// triggers the error call below.
			if (pointer != null)
			{
				*(int*)((nint)pointer + 4) = 0;
				*(int*)((nint)pointer + 8) = 1;
				*(ushort**)pointer = id(s);
				// The block address is kept as a 32-bit int and written into the handle.
				cpData = (int)pointer;
			}
			else
			{
				cpData = 0;
			}
			// Set only after the try body finishes, so the finally block deletes the new block
			// only when the body did not complete.
			flag = true;
		}
		finally
		{
			if (!flag)
			{
				delete(pointer);
			}
		}
		*(int*)_this = cpData;
		// The handle is written before the error is raised, so on failure the caller's holder
		// reads as empty (0).
		if (cpData == 0)
		{
			_com_issue_error(-2147024882);
		}
		return _this;
	}
	/// <summary>
	/// Does the same as the sbyte* overload, except that the string comes from SysAllocString.
	/// </summary>
	public unsafe static _bstr_t* ConstructBstr(_bstr_t* _this, ushort* s)
	{
		void* pointer = @new(12u);
		bool flag = false;
		int cpData;
		try
		{
			if (pointer != null)
			{
				*(int*)((nint)pointer + 4) = 0;
				*(int*)((nint)pointer + 8) = 1;
				ushort* bstr = SysAllocString(s);
				*(ushort**)pointer = bstr;
				// A null s gives a null string without error; only a failed copy of a non-null s
				// raises the error, inside the try, so the finally block can delete the block.
				if (bstr == null && s != null)
				{
					_com_issue_error(-2147024882);
				}
				cpData = (int)pointer;
			}
			else
			{
				cpData = 0;
			}
			flag = true;
		}
		finally
		{
			if (!flag)
			{
				delete(pointer);
			}
		}
		*(int*)_this = cpData;
		if (cpData == 0)
		{
			_com_issue_error(-2147024882);
		}
		return _this;
	}
	/// <summary>
	/// Drops this handle's reference and zeroes the handle, so a second call on the same holder
	/// does nothing.
	/// </summary>
	public unsafe static void DestructBstr(_bstr_t* _this)
	{
		uint data = (uint)*(int*)_this;
		if (data != 0)
		{
			DataRelease((_bstr_t.Data_t*)data);
			*(int*)_this = 0;
		}
	}
	/// <summary>
	/// Adds one reference to the block behind a non-null handle; the caller then owes one more
	/// BstrFree or DestructBstr.
	/// </summary>
	public unsafe static void BstrAddRef(_bstr_t* _this)
	{
		uint data = (uint)*(int*)_this;
		if (data != 0)
		{
			uint refCount = data + 8;
			InterlockedIncrement((int*)refCount);
		}
	}
	/// <summary>
	/// Does the same as DestructBstr: release one reference, then clear the handle.
	/// </summary>
	public unsafe static void BstrFree(_bstr_t* _this)
	{
		uint data = (uint)*(int*)_this;
		if (data != 0)
		{
			DataRelease((_bstr_t.Data_t*)data);
			*(int*)_this = 0;
		}
	}
	/// <summary>
	/// Fills a block the caller has already allocated: second pointer 0, count 1, and the result of
	/// id(s) at offset 0.
	/// </summary>
	public unsafe static _bstr_t.Data_t* ConstructData(_bstr_t.Data_t* _this, sbyte* s)
	{
		// Writes offset 4 and then offset 8 by advancing one pointer by 4 each time.
		nint field = (nint)_this + 4;
		*(int*)field = 0;
		field += 4;
		*(int*)field = 1;
		*(ushort**)_this = id(s);
		return _this;
	}
	/// <summary>
	/// Unlike ConstructBstr, it does not allocate the block; it only fills it and copies s with
	/// SysAllocString.
	/// </summary>
	public unsafe static _bstr_t.Data_t* ConstructData(_bstr_t.Data_t* _this, ushort* s)
	{
		nint field = (nint)_this + 4;
		*(int*)field = 0;
		field += 4;
		*(int*)field = 1;
		ushort* bstr = SysAllocString(s);
		*(ushort**)_this = bstr;
		if (bstr == null && s != null)
		{
			_com_issue_error(-2147024882);
		}
		return _this;
	}
	/// <summary>
	/// Returns the count read again after the increment, so the value can differ from what
	/// InterlockedIncrement itself produced if another thread touches the count.
	/// </summary>
	public unsafe static uint DataAddRef(_bstr_t.Data_t* _this)
	{
		_bstr_t.Data_t* refCount = (_bstr_t.Data_t*)((nint)_this + 8);
		InterlockedIncrement((int*)refCount);
		return (uint)*(int*)refCount;
	}
	/// <summary>
	/// When the count drops to zero, the method frees the string, the offset-4 pointer and the
	/// block, and returns 0; otherwise it returns the remaining count. Example: count 2 gives 1 and
	/// frees nothing; count 1 gives 0 and frees all three.
	/// </summary>
	public unsafe static uint DataRelease(_bstr_t.Data_t* _this)
	{
		_bstr_t.Data_t* refCount = (_bstr_t.Data_t*)((nint)_this + 8);
		if (InterlockedDecrement((int*)refCount) == 0)
		{
			if (_this != null)
			{
				uint str = (uint)*(int*)_this;
				if (str != 0)
				{
					SysFreeString((ushort*)str);
				}
				str = (uint)*(int*)((nint)_this + 4);
				if (str != 0)
				{
					delete((void*)str);
				}
				delete(_this);
			}
			return 0u;
		}
		return (uint)*(int*)refCount;
	}
	/// <summary>
	/// Frees the two owned pointers, and frees the block itself only when bit 0 of _Flags is set.
	/// The returned _this is not valid to dereference once the block is deleted.
	/// </summary>
	public unsafe static void* DataDeletingDestructor([In] [Out] _bstr_t.Data_t* _this, [In] uint _Flags)
	{
		uint str = (uint)*(int*)_this;
		if (str != 0)
		{
			SysFreeString((ushort*)str);
		}
		str = (uint)*(int*)((nint)_this + 4);
		if (str != 0)
		{
			delete((void*)str);
		}
		if ((_Flags & 1) != 0)
		{
			delete(_this);
		}
		return _this;
	}
	/// <summary>
	/// The string pointer is the first field, so the block's address is also the address of that
	/// pointer.
	/// </summary>
	public unsafe static ushort** DataGetWString(_bstr_t.Data_t* _this)
	{
		return (ushort**)_this;
	}
	public unsafe static void* DataNew(uint sz)
	{
		return @new(sz);
	}
	/// <summary>
	/// Frees the two owned pointers but leaves the block allocated and its fields unchanged, so
	/// calling it twice frees the same pointers again.
	/// </summary>
	public unsafe static void DataFree(_bstr_t.Data_t* _this)
	{
		uint str = (uint)*(int*)_this;
		if (str != 0)
		{
			SysFreeString((ushort*)str);
		}
		str = (uint)*(int*)((nint)_this + 4);
		if (str != 0)
		{
			delete((void*)str);
		}
	}
	/// <summary>
	/// Works exactly like DataFree: the block itself stays allocated.
	/// </summary>
	public unsafe static void DestructData(_bstr_t.Data_t* _this)
	{
		uint str = (uint)*(int*)_this;
		if (str != 0)
		{
			SysFreeString((ushort*)str);
		}
		str = (uint)*(int*)((nint)_this + 4);
		if (str != 0)
		{
			delete((void*)str);
		}
	}
	/// <summary>
	/// VariantCopy clears its destination before copying, so VariantInit must run first; otherwise
	/// whatever bytes happen to sit in _this would be treated as a variant to release.
	/// </summary>
	public unsafe static _variant_t* ConstructVariant(_variant_t* _this, _variant_t* varSrc)
	{
		VariantInit((tagVARIANT*)_this);
		int hr = VariantCopy((tagVARIANT*)_this, (tagVARIANT*)varSrc);
		if (hr < 0)
		{
			_com_issue_error(hr);
		}
		return _this;
	}
	/// <summary>
	/// Reads the HRESULT at offset 4 of the error object and maps it the same way HResultToWCode
	/// does.
	/// </summary>
	public unsafe static ushort ComErrorWCode(_com_error* this_)
	{
		int hr = *(int*)((nint)this_ + 4);
		return (ushort)((hr < -2147220992) ? 0 : ((ushort)((hr > -2147155969) ? 0 : (hr + 65024))));
	}
	/// <summary>
	/// Codes outside -2147220992 to -2147155969 give 0. Inside that range, adding 65024 and keeping
	/// the low 16 bits gives the offset from the low end: -2147220992 gives 0, -2147220990 gives 2
	/// and -2147155969 gives 65023. The low end therefore cannot be told apart from an out-of-range
	/// code.
	/// </summary>
	public static ushort HResultToWCode(int hr)
	{
		return (ushort)((hr < -2147220992) ? 0 : ((ushort)((hr > -2147155969) ? 0 : (hr + 65024))));
	}
	public static int Min(int a1, int a2)
	{
		return (a1 <= a2) ? a1 : a2;
	}
	/// <summary>
	/// Sums the decimal digits; for example 1234 gives 10. Zero and negative input give 0.
	/// </summary>
	public static int DigitSum(int n)
	{
		int sum = 0;
		if (n > 0)
		{
			do
			{
				sum += n % 10;
				n /= 10;
			}
			while (n > 0);
		}
		return sum;
	}
	/// <summary>
	/// Rounds to the nearest integer, with halves going up: 2.4 gives 2, 2.5 gives 3 and -2.5 gives
	/// -2. For d of 0 or less, lower is one below the truncated value, so 0.0 gives lower -1 and
	/// upper 0 and returns 0, and -3.0 returns -3.
	/// </summary>
	public static int Round(double d)
	{
		int lower = (d > 0.0) ? ((int)d) : ((int)d - 1);
		int upper = lower + 1;
		int result;
		if (d - lower < upper - d)
		{
			result = lower;
		}
		else
		{
			result = upper;
		}
		return result;
	}
}
namespace MDaccess
{
	public partial class TMD
	{
		/// <summary>
		/// Read by getLastPosition.
		/// </summary>
		public static volatile int lastPosition;
		/// <summary>
		/// Read by getLastPositionTimingTickCount, which casts it to int, so values above
		/// int.MaxValue come back negative.
		/// </summary>
		public static volatile uint lastAccessTime;
		public void ttt()
		{
		}
		/// <summary>
		/// Returns 0 without using any of its arguments.
		/// </summary>
		public int createWMA(string filename, [MarshalAs(UnmanagedType.U1)] bool vbr, int bitrate, int maxbit, int stereomode, int regSampleRate, int regReSampleRate, int regQuality)
		{
			return 0;
		}
		/// <summary>
		/// Returns -1 without doing any work.
		/// </summary>
		public int Exp()
		{
			return -1;
		}
		public int getLastPositionTimingTickCount()
		{
			return (int)lastAccessTime;
		}
		public int getLastPosition()
		{
			return lastPosition;
		}
		/// <summary>
		/// Passes through the value held in Module.knownCD_waitTime.
		/// </summary>
		public int getProposedEndtimeTick()
		{
			return Module.knownCD_waitTime;
		}
		public int getProposedSongLengthMS()
		{
			return Module.knownCD_songLength;
		}
		/// <summary>
		/// Chooses the recording path from useDirectXrecording and forwards every other argument
		/// unchanged. The MCI call passes false in that slot, which matches the flag's value on
		/// that branch.
		/// </summary>
		public int recordTracksAsWav(string lamePath, string fileName, string regRecString, [MarshalAs(UnmanagedType.U1)] bool saveAsMP3, uint starttrack, uint endtrack, [MarshalAs(UnmanagedType.U1)] bool vbr, int bitrate, int maxbit, int stereomode, int regSampleRate, int regReSampleRate, int regPsyModel, [MarshalAs(UnmanagedType.U1)] bool regEmphasis, [MarshalAs(UnmanagedType.U1)] bool regOriginal, int regVBRquality, [MarshalAs(UnmanagedType.U1)] bool regNoResorvoir, int regQual, [MarshalAs(UnmanagedType.U1)] bool useDirectXrecording, int dx9soundcard)
		{
			if (useDirectXrecording)
			{
				return recordDX9(lamePath, fileName, regRecString, saveAsMP3, starttrack, endtrack, vbr, bitrate, maxbit, stereomode, regSampleRate, regReSampleRate, regPsyModel, regEmphasis, regOriginal, regVBRquality, regNoResorvoir, regQual, useDirectXrecording, dx9soundcard);
			}
			return recordMCI(lamePath, fileName, regRecString, saveAsMP3, starttrack, endtrack, vbr, bitrate, maxbit, stereomode, regSampleRate, regReSampleRate, regPsyModel, regEmphasis, regOriginal, regVBRquality, regNoResorvoir, regQual, false, dx9soundcard);
		}
		/// <summary>
		/// Forwards both arguments to checkOut and returns its string.
		/// </summary>
		public string transferOMGs(string[] filename, int codec13SP_16LP)
		{
			return checkOut(filename, codec13SP_16LP);
		}
		/// <summary>
		/// Must run before the first freedb_addTrackSum. The seconds total starts at 2.0, so the
		/// first digit sum already includes that offset.
		/// </summary>
		public void freedb_ResetTrackSum()
		{
			Module.knownCD_freedbSum = 0.0;
			Module.knownCD_freedb_TsumX = 2.0;
		}
		public void freedb_addTrackSum(int trackNum)
		{
			// The track length divided by 1000 extends the running seconds total.
			double trackLength = getTrackLength(trackNum) / 1000;
			Module.knownCD_freedb_TsumX += trackLength;
			// The total is floored and then rounded; once floored it is already whole, so Round
			// leaves it unchanged. Example: a total of 2.0 plus a 180-second track gives 182,
			// whose digit sum 1+8+2 = 11 is added to freedbSum.
			int seconds = (int)Module.floor(Module.knownCD_freedb_TsumX);
			int rest = Module.Round(seconds);
			int digitSum = 0;
			// Repeats Module.DigitSum inline; a total of 0 adds nothing.
			if (rest > 0)
			{
				do
				{
					digitSum += rest % 10;
					rest /= 10;
				}
				while (rest > 0);
			}
			Module.knownCD_freedbSum = digitSum + Module.knownCD_freedbSum;
		}
		/// <summary>
		/// Packs three values into one uint: freedbSum modulo 255 in bits 24 and up, whole total
		/// seconds starting at bit 8, and tot_trks in the low bits. Example: sum 300, total 2702,
		/// 12 tracks: 45&lt;&lt;16 = 2949120, OR 2702 = 2951822, shifted left 8 = 755666432, OR 12
		/// = 755666444. A total of 65536 or more, or more than 255 tracks, spills into the
		/// neighbouring field.
		/// </summary>
		public uint cddb_discid(int tot_trks)
		{
			int digitSumBits = Module.Round(Module.knownCD_freedbSum) % 255 << 16;
			int totalSeconds = Module.Round(Module.knownCD_freedb_TsumX);
			uint discid = (uint)((digitSumBits | totalSeconds) << 8);
			return discid | (uint)tot_trks;
		}
		/// <summary>
		/// GetTickCount counts milliseconds since system start as a uint. Cast to int, it turns
		/// negative after about 24.8 days of uptime.
		/// </summary>
		public int getCurrentTimeTick()
		{
			return (int)Module.GetTickCount();
		}
		/// <summary>
		/// Truncates the running seconds total to a whole number.
		/// </summary>
		public int freedb_GetTrackSum()
		{
			return (int)Module.knownCD_freedb_TsumX;
		}
		/// <summary>
		/// Returns 0 without using a or b.
		/// </summary>
		public int testFM4(int a, int b)
		{
			return 0;
		}
		[return: MarshalAs(UnmanagedType.U1)]
		public bool IsWindowsNTversion()
		{
			// Returns true on every call, without querying the OS.
			return true;
		}
		public void storeT2startTime()
		{
			Module.t2startTime = (int)Module.GetTickCount();
		}
		public int getT2startTime()
		{
			return Module.t2startTime;
		}
		/// <summary>
		/// Both listeners receive the same event object, so listener 2 sees any cancel that
		/// listener 1 set. A null listener in the singleton throws NullReferenceException before
		/// any result is returned.
		/// </summary>
		private byte showStatus(string statusText, int i1, int i2, double d1, double d2, string s1, string s2)
		{
			ClassLibraryMDevents.myTools.MDevent mDevent = new ClassLibraryMDevents.myTools.MDevent();
			mDevent.mdStatus = statusText;
			mDevent.i1 = i1;
			mDevent.i2 = i2;
			mDevent.d1 = d1;
			mDevent.d2 = d2;
			mDevent.s1 = s1;
			mDevent.s2 = s2;
			mDevent.cancel = false;
			ClassLibraryMDevents.myTools.MainFormMessageInterface messageListener = ClassLibraryMDevents.myTools.singleton.messageListener1;
			ClassLibraryMDevents.myTools.MainFormMessageInterface messageListener2 = ClassLibraryMDevents.myTools.singleton.messageListener2;
			messageListener.ShowMDprogress(this, mDevent);
			messageListener2.ShowMDprogress(this, mDevent);
			// Returns 1 if either listener set cancel, otherwise 0.
			return (byte)(mDevent.cancel ? 1 : 0);
		}
		private unsafe void mydeb([In] ushort* debtext)
		{
		}
	}
}
// Native types that the methods above only point to.
internal struct _bstr_t { internal struct Data_t { } }
internal struct _iobuf { }
/// <summary>
/// These types have no fields, so the offsets 0, 4 and 8 used on Data_t above are fixed only in the
/// methods themselves.
/// </summary>
internal struct _GUID { }
internal struct tagVARIANT { }
internal struct _variant_t { }
internal struct _com_error { }
internal struct _OSVERSIONINFOW { }
internal struct HWND__ { }
internal struct HINSTANCE__ { }
internal struct IUnknown { }
