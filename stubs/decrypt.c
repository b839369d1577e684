/* Stand-in for decrypt.dll, the game's file cipher, which can't be had. It is NOT the real cipher:
   it exports the two Cdecl functions that Form1 declares and applies its own reversible transform
   to the bytes in place, and _decrypt undoes _encrypt. MLTransfer.vbproj builds it with gcc as
   libdecrypt.so beside MLTransfer.exe, where Mono finds it for "decrypt.dll". */

static unsigned char key(int i)
{
    return (unsigned char)(i * 131 + 29);
}

void _encrypt(unsigned char *buf, int length)
{
    for (int i = 0; i < length; i++)
        buf[i] = (unsigned char)((buf[i] ^ key(i)) + 0x5A);
}

void _decrypt(unsigned char *buf, int length)
{
    for (int i = 0; i < length; i++)
        buf[i] = (unsigned char)((buf[i] - 0x5A) ^ key(i));
}
